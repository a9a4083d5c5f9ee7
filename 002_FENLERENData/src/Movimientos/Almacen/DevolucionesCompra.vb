' Defines the supplier-return header table in the current schema: its columns and sizes, default
' values taken from the user's preferences, quick-search settings, and typed properties that read
' and write each column through the base class's Item. The overrides hook into the base class's
' search, copy and insert steps. OnSearchBegin builds the advanced search, joining each header to
' its lines, articles, variants and barcodes. When a row is copied, OnCopyRow resets the date and
' conformed net first, and OnAfterCopyRow then copies the tax-base and special-tax child rows
' inside the same transaction. OnBeforeInsertNew turns a blank or "." ID into a numbered ID from a
' document series.
Option Explicit On
Option Strict Off

Imports System.ComponentModel
Imports System.Windows.Forms
Imports Pribeza
Imports Pribeza.Data
Imports GlobalCompoments
Imports GlobalCompoments.Preferences

Namespace Movimientos.Almacen

   ''' <summary>
   ''' The third attribute argument equals the TableName set in the constructor, so keep both in
   ''' step if the table is renamed.
   ''' </summary>
   <Common.Auditable("Movimiento de Almacén", "Devoluciones de Compra", "DevolucionesCompra")>
   Public Class DevolucionesCompra
      Inherits Common.DataTable

      ''' <summary>
      ''' Sets the ID length, schema and table name before declaring any column. The ID length of 10
      ''' matches the 10-character "Desde Número" / "Hasta Número" filters in OnSearchBegin.
      ''' </summary>
      Public Sub New()
         MaxIdLenght = 10
         Schema = Preferences.CurrentSchema
         TableName = "DevolucionesCompra"

         FieldCollection.AddText("Almacen", 2, True)
         FieldCollection.AddDate("Fecha")
         FieldCollection.AddText("SuDevolucion", 16)
         FieldCollection.AddText("Referencia", 40)
         FieldCollection.AddText("ObsPantalla")
         FieldCollection.AddText("ObsImprimir")
         FieldCollection.AddText("Vendedor", 3)

         ' The supplier's NIF, names, address and phones are held in this row's own columns, not
         ' read through the Proveedor code. The quick search and the name filter in OnSearchBegin
         ' therefore match these stored values directly.
         FieldCollection.AddText("Proveedor", 8, True)
         FieldCollection.AddText("PrNif", 15)
         FieldCollection.AddNumeric("PrTipoNIF", True)
         FieldCollection.AddText("PrNombre", 50)
         FieldCollection.AddText("PrApellido1", 40)
         FieldCollection.AddText("PrApellido2", 40)
         FieldCollection.AddText("PrNombreFiscal", 100)
         FieldCollection.AddText("PrNombreComercial", 100)
         FieldCollection.AddText("PrDomicilio", 100)
         FieldCollection.AddText("PrPoblacion", 40)
         FieldCollection.AddText("PrProvincia", 40)
         FieldCollection.AddText("PrCP", 10)
         FieldCollection.AddText("PrTelfs", 25)
         FieldCollection.AddText("Pais", 2, True)
         FieldCollection.AddNumeric("RegimenIVA", 0)
         FieldCollection.AddText("FPago", 3, True)
         FieldCollection.AddNumeric("DiaVcto1", 0, True)
         FieldCollection.AddNumeric("DiaVcto2", 0, True)
         FieldCollection.AddNumeric("DiaVcto3", 0, True)
         FieldCollection.AddNumeric("DtoGen", 2)
         FieldCollection.AddNumeric("DtoPp", 2)
         FieldCollection.AddNumeric("Rappel", 2)
         FieldCollection.AddNumeric("DtoGasFinan", 2)
         FieldCollection.AddNumeric("IRPF", 2)
         FieldCollection.AddText("Tarifa", 2, True)
         FieldCollection.AddNumeric("Portes", 2)
         FieldCollection.AddNumeric("TipoPortes")
         FieldCollection.AddText("IvaPortes", 2, True)
         FieldCollection.AddNumeric("Paquetes", 2)
         FieldCollection.AddNumeric("Peso", 3)
         FieldCollection.AddText("Transporte", 6, True)
         FieldCollection.AddText("Matricula", 10)
         ' VALORES INTERNOS
         FieldCollection.AddNumeric("TotalGasFinan", 2)
         ' These totals are kept as two-decimal numeric columns on the header, next to the
         ' percentage fields above them (DtoGen, DtoPp, Rappel, IRPF, etc.). Nothing in this class
         ' computes them; they are only stored and exposed.
         FieldCollection.AddNumeric("Bruto", 2)
         FieldCollection.AddNumeric("TotalDtoGen", 2)
         FieldCollection.AddNumeric("TotalDtoPP", 2)
         FieldCollection.AddNumeric("TotalRappel", 2)
         FieldCollection.AddNumeric("ImpuestosEspeciales", 2)
         FieldCollection.AddNumeric("Neto", 2)
         FieldCollection.AddNumeric("IVA", 2)
         FieldCollection.AddNumeric("Recargo", 2)
         ' Impuestos is read-only at field level, and its property below has only a getter, so
         ' this class gives callers no way to assign it.
         FieldCollection.AddNumeric("Impuestos", 2).ReadOnly = True
         FieldCollection.AddNumeric("TotalIRPF", 2)
         FieldCollection.AddNumeric("Liquido", 2)

         FieldCollection.AddBoolean("NoConformar")
         FieldCollection.AddNumeric("NetoConformado", 2)
         ' Conformado is read-only like Impuestos. NetoConformado, by contrast, stays writable and
         ' is reset to 0 by OnCopyRow.
         FieldCollection.AddBoolean("Conformado").ReadOnly = True

         ' Defaults are wired only when user preferences are loaded; otherwise these four fields
         ' get no default function here. Because each default is a lambda, the preference value is
         ' read when the default is evaluated, not when the table is built, so a later change of
         ' warehouse, seller or work date is seen.
         If Not Preferences.UserPreferences Is Nothing Then
            FieldCollection.Item("Almacen").DefaultFunction = Function() Preferences.CurrentAlmacen
            FieldCollection.Item("Vendedor").DefaultFunction = Function() Preferences.CurrentVendedor
            FieldCollection.Item("IvaPortes").DefaultFunction = Function() Preferences.CurrentEmpresa.IvaPortes
            FieldCollection.Item("Fecha").DefaultFunction = Function() CObj(Preferences.WorkDate)
         End If

         ' The quick search matches on the stored supplier names, NIF and the document reference.
         QuickSearchFields.Add("PrNombreFiscal")
         QuickSearchFields.Add("PrNombreComercial")
         QuickSearchFields.Add("PrNIF")
         QuickSearchFields.Add("Referencia")

         ' In the two-argument SearchResult form the caption comes first and the column name
         ' second. For example, "DNI / NIF" displays PrNIF, and the amount column "Líquido" is
         ' right-aligned.
         QuickSearchResults.Add(New SearchResult("Fecha"))
         QuickSearchResults.Add(New SearchResult("Líquido", "Liquido", HorizontalAlignment.Right))
         QuickSearchResults.Add(New SearchResult("DNI / NIF", "PrNIF"))
         QuickSearchResults.Add(New SearchResult("Nombre Fiscal", "PrNombreFiscal"))
         QuickSearchResults.Add(New SearchResult("Nombre Comercial", "PrNombreComercial"))
         QuickSearchResults.Add(New SearchResult("Referencia"))
      End Sub

      ''' <summary>
      ''' Each property reads and writes its column through MyBase.Item, with Option Strict Off
      ''' doing the conversion from Object to the declared type. Browsable(False) hides the property
      ''' from property grids. The ComponentModel ReadOnly attribute only affects designers, so the
      ''' setter still works from code.
      ''' </summary>
      <Browsable(False)> <[ReadOnly](True)>
      Public Property Almacen() As String
         Get
            ' Under late-bound conversion, a column holding Nothing comes back as Nothing for
            ' String properties, 0 for Decimal and False for Boolean.
            Return MyBase.Item("Almacen")
         End Get
         Set(ByVal value As String)
            MyBase.Item("Almacen") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Fecha() As Date
         Get
            Return MyBase.Item("Fecha")
         End Get
         Set(ByVal value As Date)
            MyBase.Item("Fecha") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property SuDevolucion() As String
         Get
            Return MyBase.Item("SuDevolucion")
         End Get
         Set(ByVal value As String)
            MyBase.Item("SuDevolucion") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Referencia() As String
         Get
            Return MyBase.Item("Referencia")
         End Get
         Set(ByVal value As String)
            MyBase.Item("Referencia") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property ObsPantalla() As String
         Get
            Return MyBase.Item("ObsPantalla")
         End Get
         Set(ByVal value As String)
            MyBase.Item("ObsPantalla") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property ObsImprimir() As String
         Get
            Return MyBase.Item("ObsImprimir")
         End Get
         Set(ByVal value As String)
            MyBase.Item("ObsImprimir") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Vendedor() As String
         Get
            Return MyBase.Item("Vendedor")
         End Get
         Set(ByVal value As String)
            MyBase.Item("Vendedor") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Proveedor() As String
         Get
            Return MyBase.Item("Proveedor")
         End Get
         Set(ByVal value As String)
            MyBase.Item("Proveedor") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrNIF() As String
         Get
            Return MyBase.Item("PrNIF")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrNIF") = value
         End Set
      End Property

      ''' <summary>
      ''' The document type is stored as a byte and exposed as a nullable enum. A null column maps
      ''' to a Nothing result, and a Nothing value is written back as a null column, so the "no
      ''' type" state is kept.
      ''' </summary>
      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrTipoNIF() As Maestros.Clientes.TiposDeDocumentoIVA?
         Get
            If MyBase.Item("PrTipoNIF") Is Nothing Then Return Nothing Else Return CByte(MyBase.Item("PrTipoNIF"))
         End Get
         Set(ByVal value As Maestros.Clientes.TiposDeDocumentoIVA?)
            ' The enum is narrowed with CByte before storing. An enum value above 255 would raise
            ' an OverflowException here instead of being saved.
            If value.HasValue Then MyBase.Item("PrTipoNIF") = CByte(value.Value) Else MyBase.Item("PrTipoNIF") = Nothing
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrNombre() As String
         Get
            Return MyBase.Item("PrNombre")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrNombre") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrApellido1() As String
         Get
            Return MyBase.Item("PrApellido1")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrApellido1") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrApellido2() As String
         Get
            Return MyBase.Item("PrApellido2")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrApellido2") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrNombreFiscal() As String
         Get
            Return MyBase.Item("PrNombreFiscal")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrNombreFiscal") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrNombreComercial() As String
         Get
            Return MyBase.Item("PrNombreComercial")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrNombreComercial") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrDomicilio() As String
         Get
            Return MyBase.Item("PrDomicilio")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrDomicilio") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrPoblacion() As String
         Get
            Return MyBase.Item("PrPoblacion")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrPoblacion") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrProvincia() As String
         Get
            Return MyBase.Item("PrProvincia")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrProvincia") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrCP() As String
         Get
            Return MyBase.Item("PrCP")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrCP") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property PrTelfs() As String
         Get
            Return MyBase.Item("PrTelfs")
         End Get
         Set(ByVal value As String)
            MyBase.Item("PrTelfs") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Pais() As String
         Get
            Return MyBase.Item("Pais")
         End Get
         Set(ByVal value As String)
            MyBase.Item("Pais") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property RegimenIVA() As Decimal
         Get
            Return MyBase.Item("RegimenIVA")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("RegimenIVA") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property FPago() As String
         Get
            Return MyBase.Item("FPago")
         End Get
         Set(ByVal value As String)
            MyBase.Item("FPago") = value
         End Set
      End Property

      ''' <summary>
      ''' A null column returns Nothing, which becomes 0 for an Integer, so "unset" and day 0 read
      ''' the same. Otherwise CByte raises an OverflowException for stored values above 255 or below
      ''' 0.
      ''' </summary>
      <Browsable(False)> <[ReadOnly](True)>
      Public Property DiaVcto1() As Integer
         Get
            If MyBase.Item("DiaVcto1") Is Nothing Then Return Nothing Else Return CByte(MyBase.Item("DiaVcto1"))
         End Get
         Set(ByVal value As Integer)
            ' The setter stores the Integer as given, so assigning 0 writes 0 rather than
            ' restoring a null column.
            MyBase.Item("DiaVcto1") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property DiaVcto2() As Integer
         Get
            If MyBase.Item("DiaVcto2") Is Nothing Then Return Nothing Else Return CByte(MyBase.Item("DiaVcto2"))
         End Get
         Set(ByVal value As Integer)
            MyBase.Item("DiaVcto2") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property DiaVcto3() As Integer
         Get
            If MyBase.Item("DiaVcto3") Is Nothing Then Return Nothing Else Return CByte(MyBase.Item("DiaVcto3"))
         End Get
         Set(ByVal value As Integer)
            MyBase.Item("DiaVcto3") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property DtoGen() As Decimal
         Get
            Return MyBase.Item("DtoGen")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("DtoGen") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property DtoPp() As Decimal
         Get
            Return MyBase.Item("DtoPp")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("DtoPp") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Rappel() As Decimal
         Get
            Return MyBase.Item("Rappel")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("Rappel") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property DtoGasFinan() As Decimal
         Get
            Return MyBase.Item("DtoGasFinan")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("DtoGasFinan") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property IRPF() As Decimal
         Get
            Return MyBase.Item("IRPF")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("IRPF") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Tarifa() As String
         Get
            Return MyBase.Item("Tarifa")
         End Get
         Set(ByVal value As String)
            MyBase.Item("Tarifa") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Portes() As Decimal
         Get
            Return MyBase.Item("Portes")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("Portes") = value
         End Set
      End Property

      ''' <summary>
      ''' There is no null check here: CByte(Nothing) yields 0, so an unset column reads as the
      ''' TiposDePortes member with value 0.
      ''' </summary>
      <Browsable(False)> <[ReadOnly](True)>
      Public Property TipoPortes() As TiposDePortes
         Get
            Return CByte(MyBase.Item("TipoPortes"))
         End Get
         Set(ByVal Value As TiposDePortes)
            ' The enum is narrowed to a byte and then widened to Integer before storing. For
            ' example, a member with value 2 is stored as the Integer 2.
            MyBase.Item("TipoPortes") = CInt(CByte(Value))
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property IvaPortes() As String
         Get
            Return MyBase.Item("IvaPortes")
         End Get
         Set(ByVal value As String)
            MyBase.Item("IvaPortes") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Paquetes() As Decimal
         Get
            Return MyBase.Item("Paquetes")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("Paquetes") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Peso() As Decimal
         Get
            Return MyBase.Item("Peso")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("Peso") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Transporte() As String
         Get
            Return MyBase.Item("Transporte")
         End Get
         Set(ByVal value As String)
            MyBase.Item("Transporte") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Matricula() As String
         Get
            Return MyBase.Item("Matricula")
         End Get
         Set(ByVal value As String)
            MyBase.Item("Matricula") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property TotalGasFinan() As Decimal
         Get
            Return MyBase.Item("TotalGasFinan")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("TotalGasFinan") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Bruto() As Decimal
         Get
            Return MyBase.Item("Bruto")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("Bruto") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property TotalDtoGen() As Decimal
         Get
            Return MyBase.Item("TotalDtoGen")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("TotalDtoGen") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property TotalDtoPP() As Decimal
         Get
            Return MyBase.Item("TotalDtoPP")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("TotalDtoPP") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property TotalRappel() As Decimal
         Get
            Return MyBase.Item("TotalRappel")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("TotalRappel") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property ImpuestosEspeciales() As Decimal
         Get
            Return MyBase.Item("ImpuestosEspeciales")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("ImpuestosEspeciales") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Neto() As Decimal
         Get
            Return MyBase.Item("Neto")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("Neto") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property IVA() As Decimal
         Get
            Return MyBase.Item("IVA")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("IVA") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Recargo() As Decimal
         Get
            Return MyBase.Item("Recargo")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("Recargo") = value
         End Set
      End Property

      ''' <summary>
      ''' Getter only, matching the ReadOnly flag set on the Impuestos field in the constructor.
      ''' </summary>
      <Browsable(False)> <[ReadOnly](True)>
      Public ReadOnly Property Impuestos() As Decimal
         Get
            Return MyBase.Item("Impuestos")
         End Get
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property TotalIRPF() As Decimal
         Get
            Return MyBase.Item("TotalIRPF")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("TotalIRPF") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property Liquido() As Decimal
         Get
            Return MyBase.Item("Liquido")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("Liquido") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property NoConformar() As Boolean
         Get
            ' A null column converts to False, so an unset flag reads as "conform".
            Return MyBase.Item("NoConformar")
         End Get
         Set(ByVal value As Boolean)
            MyBase.Item("NoConformar") = value
         End Set
      End Property

      <Browsable(False)> <[ReadOnly](True)>
      Public Property NetoConformado() As Decimal
         Get
            Return MyBase.Item("NetoConformado")
         End Get
         Set(ByVal value As Decimal)
            MyBase.Item("NetoConformado") = value
         End Set
      End Property

      ''' <summary>
      ''' Getter only, matching the ReadOnly flag set on the Conformado field in the constructor.
      ''' </summary>
      <Browsable(False)> <[ReadOnly](True)>
      Public ReadOnly Property Conformado() As Boolean
         Get
            Return MyBase.Item("Conformado")
         End Get
      End Property

      ''' <summary>
      ''' Configures the advanced search before handing e to the base class. It adds the joins
      ''' first, because the filters below refer to their aliases, then the filters, then the result
      ''' columns.
      ''' </summary>
      Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
         Dim DtProveedores As Maestros.Clientes.Proveedores = Nothing
         Dim Alm As Maestros.Articulos.Almacenes = Nothing

         e.Title = "Buscar Devoluciones a proveedor"

         ' The supplier and warehouse tables are created only to be attached as RelatedTable on
         ' the code filters further down.
         DtProveedores = New Maestros.Clientes.Proveedores
         Alm = New Maestros.Articulos.Almacenes

         ' Left-joins the lines (alias L, on L.Devolucion = header ID), then each line's article
         ' (A), and under the article its variants (V) and barcodes (CB). With left joins, a
         ' return with no lines, or an article without variants or barcodes, still reaches the
         ' header-level filters. The aliases L, A, V and CB must match the column names used in
         ' the filters below.
         e.AddRelation(Preferences.CurrentSchema, "LineasDevolucionesCompra", "ID", "Devolucion", RelationType.LeftJoin, "L", New SearchRelation() _
         {
            New SearchRelation(Schema, "Articulos", "Articulo", "ID", RelationType.LeftJoin, "A", New SearchRelation() _
            {
               New SearchRelation(Schema, "Variantes", "ID", "Articulo", RelationType.LeftJoin, "V"),
               New SearchRelation(Schema, "CodBarras", "ID", "Articulo", RelationType.LeftJoin, "CB")
            })
         })

         ' SearchCondition.Both is applied across every listed column. One entered text is tried
         ' against both the fiscal and the commercial name.
         e.AddTextFilter("Nombre del proveedor", SearchCondition.Both, New String() {TableName & ".PrNombreFiscal", TableName & ".PrNombreComercial"})
         e.AddTextFilter("Su Nº de albarán", SearchCondition.Both, New String() {TableName & ".SuDevolucion"})
         ' One text box searches three places at once: barcode, variant reference and article
         ' reference, through the CB, V and A aliases from the relation tree above.
         e.AddTextFilter("Referencia Artículo / Código Barras", SearchCondition.Both, New String() {"CB.CodBarras", "V.Referencia", "A.Referencia"})
         e.AddTextFilter("Referencia Albarán", SearchCondition.Both, New String() {TableName & ".Referencia"})
         e.AddTextFilter("Descripción del artículo", SearchCondition.Both, New String() {"L.Descripcion"})
         ' The article code uses Equal rather than Both, so it needs an exact code while the
         ' description filter above is a partial match.
         e.AddTextFilter("Código del artículo", SearchCondition.Equal, New String() {"L.Articulo"})

         ' The two date pickers bound the same column with >= and <=. Filling both gives an
         ' inclusive range; for example, from the 1st to the 31st includes both days.
         e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreatEqualThan, New String() {TableName & ".Fecha"})
         e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqualThan, New String() {TableName & ".Fecha"})

         ' The number range compares the ID column with >= and <=, with input limited to 10
         ' characters to match MaxIdLenght.
         e.AddTextFilter("Desde Número", SearchCondition.GreatEqualThan, True, 10, New String() {TableName & ".ID"})
         e.AddTextFilter("Hasta Número", SearchCondition.LessEqualThan, True, 10, New String() {TableName & ".ID"})

         ' The filter offers a lookup against the supplier master through DtProveedores.
         e.AddTextFilter("Código de Proveedor", SearchCondition.Like, True, 6, New String() {TableName & ".Proveedor"}).RelatedTable = DtProveedores
         ' Like the supplier filter above, the warehouse code filter is tied to the warehouse
         ' table through RelatedTable, with input limited to 2 characters, the size of the Almacen
         ' column.
         e.AddTextFilter("Código de Almacén", SearchCondition.Like, True, 2, New String() {TableName & ".Almacen"}).RelatedTable = Alm

         ' The result grid shows date, supplier document number, supplier code and fiscal name,
         ' net payable amount and reference, all from the header table.
         e.AddColumn("Fecha", TableName & ".Fecha")
         e.AddColumn("Su Nº de albarán", TableName & ".SuDevolucion")
         e.AddColumn("Proveedor", TableName & ".Proveedor")
         e.AddColumn("Nombre Fiscal", TableName & ".PrNombreFiscal")
         e.AddColumn("Importe Líquido", TableName & ".Liquido")
         e.AddColumn("Referencia", TableName & ".Referencia")

         ' The base handler runs last, so it receives the fully configured search.
         MyBase.OnSearchBegin(e)
      End Sub

      ''' <summary>
      ''' After the base class copies the header, this copies the header's child rows from SourceID
      ''' to DestinationID within e.Transaction, so they commit or roll back with the header copy.
      ''' If either insert reports failure, the base handler is skipped and the copy is cancelled.
      ''' </summary>
      Protected Overrides Sub OnAfterCopyRow(ByVal e As AfterCopyEventArgs)
         Dim P As System.Data.SqlClient.SqlParameter = Nothing
         Dim P2 As System.Data.SqlClient.SqlParameter = Nothing

         Dim SQL As String = Nothing

         ' The same two parameters are passed to both statements: @DestID becomes the new Albaran
         ' value and @SourceID selects the rows to copy.
         P = New System.Data.SqlClient.SqlParameter("@DestID", e.DestinationID)
         P2 = New System.Data.SqlClient.SqlParameter("@SourceID", e.SourceID)

         ' Both schema placeholders get the current schema, so source and destination rows live in
         ' the same schema. Every tax-base column except Albaran is copied unchanged.
         SQL = String.Format("INSERT INTO {0}.BasesDevolucionesCompra
                                (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, ImpEsp,
                                 Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)
	                    SELECT   @DestID, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel,
		                         GasFin, ImpGasFin, ImpEsp, Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF
		                FROM {1}.BasesDevolucionesCompra WHERE Albaran = @SourceID", Preferences.CurrentSchema, Preferences.CurrentSchema)

         ' A False result jumps to Cancel before the special-tax rows are copied.
         If Not (ICONN.ExecuteNonQuery(SQL, e.Transaction, New System.Data.IDataParameter() {P, P2})) Then GoTo Cancel

         ' Copies the special-tax amounts the same way, one row per Impuesto of the source return.
         SQL = String.Format("INSERT INTO {0}.ImpuestosEspDevCompra (Albaran, Impuesto, Importe)
	                    SELECT @DestID, Impuesto, Importe FROM {1}.ImpuestosEspDevCompra WHERE Albaran = @SourceID", Preferences.CurrentSchema, Preferences.CurrentSchema)

         If Not (ICONN.ExecuteNonQuery(SQL, e.Transaction, New System.Data.IDataParameter() {P, P2})) Then GoTo Cancel

         ' Reached only when both inserts succeed; the base handler then runs and the method exits
         ' before the Cancel label.
         MyBase.OnAfterCopyRow(e)

         Exit Sub

' Setting e.Cancel reports the failure back to the caller of the copy.
Cancel:
         e.Cancel = True
      End Sub

      ''' <summary>
      ''' Before the base copy runs, the copied row gets the current work date and its conformed net
      ''' amount is cleared to 0, so the copy starts unconformed whatever the source row held.
      ''' </summary>
      Protected Overrides Sub OnCopyRow(ByVal e As DbCancelEventArgs)
         Fecha = Preferences.WorkDate
         NetoConformado = 0
         MyBase.OnCopyRow(e)
      End Sub

                ''' <summary>
                ''' Runs the base handler first. The series lookup then runs only if e.ID still
                ''' holds the placeholder "." or is empty, so an ID already given by the caller or
                ''' by the base is kept.
                ''' </summary>
                Protected Overrides Sub OnBeforeInsertNew(ByVal e As BeforeInsertNewEventArgs)
                    Dim Serie As String = Nothing

                    MyBase.OnBeforeInsertNew(e)

                    ' In VB, comparing with "" also matches Nothing, so an ID that was never set
                    ' takes this branch as well.
                    If e.ID = "." OrElse e.ID = "" Then
                        Serie = String.Empty

                        ' The warehouse is read within the insert's transaction, and the Using
                        ' block disposes the table once its series has been taken.
                        Using Alm As New Maestros.Articulos.Almacenes
                            Alm.Read(Almacen, e.Transaction)

                            Serie = Alm.SerieDevCompra
                        End Using

                        ' The series falls back in a fixed order: the warehouse's return series,
                        ' then the user's, then the company's. Each later source is used only
                        ' while Serie is still empty; for example, a blank warehouse series with a
                        ' non-blank user series uses the user's series, and the company series is
                        ' never read.
                        If Serie = "" Then Serie = Preferences.UserPreferences.SerieDevCompra
                        If Serie = "" Then Serie = Preferences.CurrentEmpresa.SerieDevCompra

                        ' The final ID comes from ResolveSerie, using the chosen series together
                        ' with this row's date and warehouse. Fecha and Almacen must already be
                        ' set on the row before the insert reaches this point.
                        e.ID = Validations.Validations.ResolveSerie(Serie, Fecha, Almacen, True)
                    End If
                End Sub


    End Class

End Namespace
