' Defines the record type for purchase delivery notes (albaranes de compra) on top of the base
' DataTable. The constructor registers each column with its size, fills defaults from the current
' preferences and sets up the quick-search fields and result columns. Typed properties read and
' write those columns through MyBase.Item, converting enum, byte and nullable values on the way.
' The overridden hooks extend the base class's life cycle: OnSearchBegin builds the search dialog
' with joins to the lines, articles, variants, barcodes and warehouses. OnCopyRow and
' OnAfterCopyRow adjust a duplicated note and copy its tax-base and special-tax rows in the copy
' transaction, and OnBeforeInsertNew picks a number series when no ID is given.
Imports FENLEREN.Data.Validations
Imports System.ComponentModel
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Articulos

Namespace Movimientos.Almacen
    <Common.Auditable("Movimiento de Almacén", "Albaranes de Compra", "AlbaranesCompra")> _
    Public Class AlbaranesCompra
        Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' The getters below and the search filters and columns look these columns up by name, so
        ''' renaming a column here means renaming it in its property and in every SQL column
        ''' reference in OnSearchBegin.
        ''' </summary>
        Public Sub New()
            ' IDs are limited to 10 characters; the "Desde Número" and "Hasta Número" search
            ' filters use the same length of 10.
            MyBase.MaxIdLenght = 10

            ' The schema is taken once, when the object is built; the search relations and the
            ' copy SQL read CurrentSchema again each time they run.
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
            ' TableName also qualifies the column names used in the search filters and result
            ' columns.
            MyBase.TableName = "AlbaranesCompra"
            MyBase.FieldCollection.AddText("Almacen", 2, True)
            MyBase.FieldCollection.AddDate("Fecha")
            MyBase.FieldCollection.AddText("SuAlbaran", 16)
            MyBase.FieldCollection.AddText("Referencia", 40)
            MyBase.FieldCollection.AddText("ObsPantalla")
            MyBase.FieldCollection.AddText("ObsImprimir")
            MyBase.FieldCollection.AddText("Vendedor", 3)
            MyBase.FieldCollection.AddText("Proveedor", 8, True)
            'Texto con la información real del proveedor
            MyBase.FieldCollection.AddText("PrNif", 15)
            ' PrTipoNIF is stored as a number, but the property further down exposes it as a
            ' nullable TiposDeDocumentoIVA.
            MyBase.FieldCollection.AddNumeric("PrTipoNIF", True)
            MyBase.FieldCollection.AddText("PrNombre", 50)
            MyBase.FieldCollection.AddText("PrApellido1", 40)
            MyBase.FieldCollection.AddText("PrApellido2", 40)
            MyBase.FieldCollection.AddText("PrNombreFiscal", 100)
            MyBase.FieldCollection.AddText("PrNombreComercial", 100)
            MyBase.FieldCollection.AddText("PrDomicilio", 100)
            MyBase.FieldCollection.AddText("PrPoblacion", 40)
            MyBase.FieldCollection.AddText("PrProvincia", 40)
            MyBase.FieldCollection.AddText("PrCP", 10)
            MyBase.FieldCollection.AddText("PrTelfs", 25)
            MyBase.FieldCollection.AddText("Pais", 2, True)
            MyBase.FieldCollection.AddNumeric("RegimenIVA", 0)
            MyBase.FieldCollection.AddText("FPago", 3, True)
            MyBase.FieldCollection.AddNumeric("DiaVcto1", 0, True)
            MyBase.FieldCollection.AddNumeric("DiaVcto2", 0, True)
            MyBase.FieldCollection.AddNumeric("DiaVcto3", 0, True)
            MyBase.FieldCollection.AddNumeric("DtoGen", 2)
            MyBase.FieldCollection.AddNumeric("DtoPp", 2)
            MyBase.FieldCollection.AddNumeric("Rappel", 2)
            MyBase.FieldCollection.AddNumeric("GasFinan", 2)
            MyBase.FieldCollection.AddNumeric("IRPF", 2)
            MyBase.FieldCollection.AddText("Tarifa", 2, True)
            MyBase.FieldCollection.AddNumeric("Portes", 2)
            MyBase.FieldCollection.AddNumeric("TipoPortes")
            MyBase.FieldCollection.AddText("IvaPortes", 2, True)
            MyBase.FieldCollection.AddNumeric("OtrosPortes", 2)
            MyBase.FieldCollection.AddNumeric("Paquetes", 2)
            MyBase.FieldCollection.AddNumeric("Peso", 3)
            MyBase.FieldCollection.AddText("Transporte", 6, True)
            MyBase.FieldCollection.AddText("Matricula", 10)
            MyBase.FieldCollection.AddNumeric("TotalGasFinan", 2)
            ' These totals are plain stored columns; nothing in this class computes them from the
            ' lines.
            MyBase.FieldCollection.AddNumeric("Bruto", 2)
            MyBase.FieldCollection.AddNumeric("TotalDtoGen", 2)
            MyBase.FieldCollection.AddNumeric("TotalDtoPP", 2)
            MyBase.FieldCollection.AddNumeric("TotalRappel", 2)
            MyBase.FieldCollection.AddNumeric("ImpuestosEspeciales", 2)
            MyBase.FieldCollection.AddNumeric("Neto", 2)
            MyBase.FieldCollection.AddNumeric("Impuestos", 2)
            MyBase.FieldCollection.AddNumeric("TotalIRPF", 2)
            MyBase.FieldCollection.AddNumeric("Liquido", 2)
            MyBase.FieldCollection.AddText("Divisa", 3, True)
            ' The TipoCambio property reads this column back as a nullable Decimal, so it may be
            ' left unset.
            MyBase.FieldCollection.AddNumeric("TipoCambio", 8, True)
            'No Conformar determina si se conforma automáticamente al actualizar o no
            MyBase.FieldCollection.AddBoolean("NoConformar")
            'Neto Conformado es el neto que se marco en el momento de la conformación
            MyBase.FieldCollection.AddNumeric("NetoConformado", 2)
            ' The field itself is flagged ReadOnly, and its property below has no setter, so
            ' nothing in this class writes Conformado.
            MyBase.FieldCollection.AddBoolean("Conformado").ReadOnly = True

            ' Defaults are applied only when user preferences are loaded; without them a new row
            ' gets no default Fecha, Vendedor, Almacen or IvaPortes.
            If Not GlobalCompoments.Preferences.UserPreferences Is Nothing Then
                ' Fecha gets a function rather than a fixed value, so WorkDate is read each time
                ' the default is requested and follows later changes to it; the three other
                ' defaults are copied now and keep the values current at construction.
                MyBase.FieldCollection.Item("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
                MyBase.FieldCollection.Item("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
                MyBase.FieldCollection.Item("Almacen").DefaultValue = GlobalCompoments.Preferences.CurrentAlmacen
                ' This dereferences CurrentEmpresa, so a company must be loaded whenever user
                ' preferences are.
                MyBase.FieldCollection.Item("IvaPortes").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.IvaPortes
            End If

            ' These four columns are the fields the quick search uses: the supplier's fiscal and
            ' trade names, the NIF and the note's own reference.
            Me.QuickSearchFields.Add("PrNombreFiscal")
            Me.QuickSearchFields.Add("PrNombreComercial")
            Me.QuickSearchFields.Add("PrNIF")
            Me.QuickSearchFields.Add("Referencia")

            ' Where a result is built with two strings, the first is the caption and the second
            ' the column; for example "Líquido" shows the Liquido column, right-aligned.
            Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Fecha"))
            Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Líquido", "Liquido", Windows.Forms.HorizontalAlignment.Right))
            Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("DNI / NIF", "PrNIF"))
            Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre Fiscal", "PrNombreFiscal"))
            Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre Comercial", "PrNombreComercial"))
            Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Referencia"))

        End Sub

#Region "Properties"
        ''' <summary>
        ''' Browsable(False) hides the property from property grids, and [ReadOnly](True) only marks
        ''' it read-only for such designers; code can still assign it. Shadows hides any base member
        ''' with the same name, so a call through a base-typed reference doesn't reach this wrapper.
        ''' The same holds for every property in this region.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Almacen() As String
            Get
                ' CStr of Nothing gives Nothing, so an unset text column reads as Nothing rather
                ' than as an empty string.
                Return CStr(MyBase.Item("Almacen"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Almacen") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Fecha() As Date
            Get
                ' If the stored value is Nothing, CDate yields the default Date value
                ' (Date.MinValue), so an unset date can't be told apart from that value here.
                Return CDate(MyBase.Item("Fecha"))
            End Get
            Set(ByVal Value As Date)
                MyBase.Item("Fecha") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property SuAlbaran() As String
            Get
                Return CStr(MyBase.Item("SuAlbaran"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("SuAlbaran") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Referencia() As String
            Get
                Return CStr(MyBase.Item("Referencia"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Referencia") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property ObsPantalla() As String
            Get
                Return CStr(MyBase.Item("ObsPantalla"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("ObsPantalla") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property ObsImprimir() As String
            Get
                Return CStr(MyBase.Item("ObsImprimir"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("ObsImprimir") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Vendedor() As String
            Get
                Return CStr(MyBase.Item("Vendedor"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Vendedor") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Proveedor() As String
            Get
                Return CStr(MyBase.Item("Proveedor"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Proveedor") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrNIF() As String
            Get
                Return CStr(MyBase.Item("PrNIF"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrNIF") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrTipoNIF() As TiposDeDocumentoIVA?
            Get
                ' An unset column comes back as Nothing; any other value passes through CByte
                ' first, so the stored number must fit 0 to 255 before it becomes the enum.
                If MyBase.Item("PrTipoNIF") Is Nothing Then
                    Return Nothing
                Else
                    Return CType(CByte(MyBase.Item("PrTipoNIF")), TiposDeDocumentoIVA)
                End If
            End Get
            Set(ByVal Value As TiposDeDocumentoIVA?)
                If Value.HasValue Then
                    ' The enum is stored as its Byte value, which matches the CByte conversion in
                    ' the getter.
                    MyBase.Item("PrTipoNIF") = CByte(Value.Value)
                Else
                    MyBase.Item("PrTipoNIF") = Nothing
                End If
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrNombre() As String
            Get
                Return CStr(MyBase.Item("PrNombre"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrNombre") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrApellido1() As String
            Get
                Return CStr(MyBase.Item("PrApellido1"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrApellido1") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrApellido2() As String
            Get
                Return CStr(MyBase.Item("PrApellido2"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrApellido2") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrNombreFiscal() As String
            Get
                Return CStr(MyBase.Item("PrNombreFiscal"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrNombreFiscal") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrNombreComercial() As String
            Get
                Return CStr(MyBase.Item("PrNombreComercial"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrNombreComercial") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrDomicilio() As String
            Get
                Return CStr(MyBase.Item("PrDomicilio"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrDomicilio") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrPoblacion() As String
            Get
                Return CStr(MyBase.Item("PrPoblacion"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrPoblacion") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrProvincia() As String
            Get
                Return CStr(MyBase.Item("PrProvincia"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrProvincia") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrCP() As String
            Get
                Return CStr(MyBase.Item("PrCP"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrCP") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property PrTelfs() As String
            Get
                Return CStr(MyBase.Item("PrTelfs"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("PrTelfs") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Pais() As String
            Get
                Return CStr(MyBase.Item("Pais"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Pais") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property RegimenIVA() As RegimenesDeIva
            Get
                ' Reading narrows through CByte and then widens to RegimenesDeIva, while writing
                ' stores an Integer, so a stored value outside 0 to 255 raises an
                ' OverflowException here. Unlike PrTipoNIF there is no Nothing check, and
                ' CByte(Nothing) gives 0.
                Return CByte(MyBase.Item("RegimenIVA"))
            End Get
            Set(ByVal Value As RegimenesDeIva)
                MyBase.Item("RegimenIVA") = CInt(Value)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property FPago() As String
            Get
                Return CStr(MyBase.Item("FPago"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("FPago") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property DiaVcto1() As Byte?
            Get
                ' Returns Nothing for an unset column, so callers can tell an unset DiaVcto1 from
                ' a stored 0; DiaVcto2 and DiaVcto3 follow the same pattern.
                If MyBase.Item("DiaVcto1") Is Nothing Then
                    Return Nothing
                Else
                    Return CByte(MyBase.Item("DiaVcto1"))
                End If
            End Get
            Set(ByVal Value As Byte?)
                ' No branch is needed here: assigning an empty Byte? to an Object boxes it as
                ' Nothing, which the getter's Is Nothing test then catches.
                MyBase.Item("DiaVcto1") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property DiaVcto2() As Byte?
            Get
                If MyBase.Item("DiaVcto2") Is Nothing Then
                    Return Nothing
                Else
                    Return CByte(MyBase.Item("DiaVcto2"))
                End If
            End Get
            Set(ByVal Value As Byte?)
                MyBase.Item("DiaVcto2") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property DiaVcto3() As Byte?
            Get
                If MyBase.Item("DiaVcto3") Is Nothing Then
                    Return Nothing
                Else
                    Return CByte(MyBase.Item("DiaVcto3"))
                End If
            End Get
            Set(ByVal Value As Byte?)
                MyBase.Item("DiaVcto3") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property DtoGen() As Decimal
            Get
                ' CDec of Nothing gives 0, so an unset amount reads as zero; the same holds for
                ' the other non-nullable Decimal properties in this region.
                Return CDec(MyBase.Item("DtoGen"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("DtoGen") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property DtoPp() As Decimal
            Get
                Return CDec(MyBase.Item("DtoPp"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("DtoPp") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Rappel() As Decimal
            Get
                Return CDec(MyBase.Item("Rappel"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("Rappel") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property GasFinan() As Decimal
            Get
                Return CDec(MyBase.Item("GasFinan"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("GasFinan") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property IRPF() As Decimal
            Get
                Return CDec(MyBase.Item("IRPF"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("IRPF") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Tarifa() As String
            Get
                Return CStr(MyBase.Item("Tarifa"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Tarifa") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Portes() As Decimal
            Get
                Return CDec(MyBase.Item("Portes"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("Portes") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property TipoPortes() As TiposDePortes
            Get
                Return CByte(MyBase.Item("TipoPortes"))
            End Get
            Set(ByVal Value As TiposDePortes)
                ' Written as an Integer and read back through CByte, the same round trip as
                ' RegimenIVA, with the same 0 to 255 range.
                MyBase.Item("TipoPortes") = CInt(Value)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property IvaPortes() As String
            Get
                Return CStr(MyBase.Item("IvaPortes"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("IvaPortes") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property OtrosPortes() As Decimal
            Get
                Return CDec(MyBase.Item("OtrosPortes"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("OtrosPortes") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Paquetes() As Decimal
            Get
                Return CDec(MyBase.Item("Paquetes"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("Paquetes") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Peso() As Decimal
            Get
                Return CDec(MyBase.Item("Peso"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("Peso") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Transporte() As String
            Get
                Return CStr(MyBase.Item("Transporte"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Transporte") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Matricula() As String
            Get
                Return CStr(MyBase.Item("Matricula"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Matricula") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property TotalGasFinan() As Decimal
            Get
                Return CDec(MyBase.Item("TotalGasFinan"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("TotalGasFinan") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Bruto() As Decimal
            Get
                Return CDec(MyBase.Item("Bruto"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("Bruto") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property TotalDtoGen() As Decimal
            Get
                Return CDec(MyBase.Item("TotalDtoGen"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("TotalDtoGen") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property TotalDtoPP() As Decimal
            Get
                Return CDec(MyBase.Item("TotalDtoPP"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("TotalDtoPP") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property TotalRappel() As Decimal
            Get
                Return CDec(MyBase.Item("TotalRappel"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("TotalRappel") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property ImpuestosEspeciales() As Decimal
            Get
                Return CDec(MyBase.Item("ImpuestosEspeciales"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("ImpuestosEspeciales") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Neto() As Decimal
            Get
                Return CDec(MyBase.Item("Neto"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("Neto") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Impuestos() As Decimal
            Get
                Return CDec(MyBase.Item("Impuestos"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("Impuestos") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property TotalIRPF() As Decimal
            Get
                Return CDec(MyBase.Item("TotalIRPF"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("TotalIRPF") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Liquido() As Decimal
            Get
                Return CDec(MyBase.Item("Liquido"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("Liquido") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property Divisa() As String
            Get
                Return CStr(MyBase.Item("Divisa"))
            End Get
            Set(ByVal Value As String)
                MyBase.Item("Divisa") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property TipoCambio() As Decimal?
            Get
                If MyBase.Item("TipoCambio") Is Nothing Then
                    Return Nothing
                Else
                    Return CDec(MyBase.Item("TipoCambio"))
                End If
            End Get
            Set(ByVal Value As Decimal?)
                ' Same pattern as DiaVcto1: an empty Decimal? boxes to Nothing on write and reads
                ' back as Nothing.
                MyBase.Item("TipoCambio") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property NoConformar() As Boolean
            Get
                ' CBool of Nothing gives False, so an unset NoConformar reads as False.
                Return CBool(MyBase.Item("NoConformar"))
            End Get
            Set(ByVal Value As Boolean)
                MyBase.Item("NoConformar") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows Property NetoConformado() As Decimal
            Get
                ' OnCopyRow resets this to 0, so a copied note doesn't carry over the source's
                ' conformed net.
                Return CDec(MyBase.Item("NetoConformado"))
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Item("NetoConformado") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> _
        Public Shadows ReadOnly Property Conformado() As Boolean
            Get
                Return CBool(MyBase.Item("Conformado"))
            End Get
        End Property

#End Region

        ''' <summary>
        ''' The filters and columns below reach the joined tables through the aliases set in
        ''' AddRelation, so changing an alias means changing it in both places. The base handler is
        ''' called only after all joins, filters and columns have been added to e.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de Albaranes de Compra"

            ' These instances become the RelatedTable of the supplier-code and warehouse-code
            ' filters further down.
            Dim tablaProveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores
            Dim tablaAlmacenes As New Maestros.Articulos.Almacenes

            ' The aliases L, A, V and CB are the names the article filters below refer to. Variants
            ' and barcodes are left joins, so a note is found even when its articles have none of
            ' them.
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, _
                          "LineasAlbaranesCompra", "ID", "Albaran", Pribeza.Data.RelationType.InnerJoin, "L", _
                          New Pribeza.Data.SearchRelation(MyBase.Schema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.InnerJoin, "A", _
                                                       New Pribeza.Data.SearchRelation(MyBase.Schema, "Variantes", "ID", "Articulo", Pribeza.Data.RelationType.LeftJoin, "V"), _
                                                       New Pribeza.Data.SearchRelation(MyBase.Schema, "CodBarras", "ID", "Articulo", Pribeza.Data.RelationType.LeftJoin, "CB")))
            ' Joins Almacenes on this note's Almacen equal to its ID under the alias AM, which
            ' supplies the warehouse name for the "Almacén" column.
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Almacenes", "Almacen", "ID", Pribeza.Data.RelationType.InnerJoin, "AM")

            ' Columns are qualified with TableName because the joined tables have columns of the
            ' same names, such as Referencia. The supplier-name filter is given both the
            ' fiscal-name and trade-name columns.
            e.AddTextFilter("Nombre del proveedor", Pribeza.Data.SearchCondition.Contains, MyBase.TableName + ".PrNombreFiscal", MyBase.TableName + ".PrNombreComercial")
            e.AddTextFilter("Nº Albarán del proveedor", Pribeza.Data.SearchCondition.Contains, MyBase.TableName + ".SuAlbaran")
            ' One search text is checked against the barcode, the variant reference and the
            ' article reference, reached through the CB, V and A joins.
            e.AddTextFilter("Referencia Artículo / Código Barras", Pribeza.Data.SearchCondition.Contains, "CB.CodBarras", "V.Referencia", "A.Referencia")
            e.AddTextFilter("Referencia Albarán", Pribeza.Data.SearchCondition.Contains, MyBase.TableName + ".Referencia")
            e.AddTextFilter("Descripción del artículo", Pribeza.Data.SearchCondition.Contains, "L.Descripcion")
            ' Unlike the other text filters, this one uses StartsWith, so it matches article codes
            ' on the lines by prefix.
            e.AddTextFilter("Código del artículo", Pribeza.Data.SearchCondition.StartsWith, "L.Articulo")
            ' Both date bounds are inclusive (>= and <=), so the same day given as "Desde" and
            ' "Hasta" selects the notes dated that day.
            e.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreatherOrEqualsThan, MyBase.TableName + ".Fecha")
            e.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.LessOrEqualsThan, MyBase.TableName + ".Fecha")
            ' The length of 10 matches the MaxIdLenght set in the constructor.
            e.AddTextFilter("Desde Número", Pribeza.Data.SearchCondition.GreatherOrEqualsThan, True, 10, MyBase.TableName + ".ID")
            e.AddTextFilter("Hasta Número", Pribeza.Data.SearchCondition.LessOrEqualsThan, True, 10, MyBase.TableName + ".ID")
            ' RelatedTable links these two filters to the supplier and warehouse tables created at
            ' the top of the method.
            e.AddTextFilter("Código de proveedor", Pribeza.Data.SearchCondition.Equals, True, 6, MyBase.TableName + ".Proveedor").RelatedTable = tablaProveedores
            e.AddTextFilter("Código de almacén", Pribeza.Data.SearchCondition.Equals, True, 2, MyBase.TableName + ".Almacen").RelatedTable = tablaAlmacenes

            e.AddColumn("Fecha", MyBase.TableName + ".Fecha")
            e.AddColumn("Su Nº Albarán", MyBase.TableName + ".SuAlbaran")
            e.AddColumn("Proveedor", MyBase.TableName + ".Proveedor")
            e.AddColumn("Nombre Fiscal", MyBase.TableName + ".PrNombreFiscal")
            ' The amount column shows Liquido, right-aligned as in the quick-search results.
            e.AddColumn("Importe", MyBase.TableName + ".Liquido").Align = Windows.Forms.HorizontalAlignment.Right
            e.AddColumn("Referencia", MyBase.TableName + ".Referencia")
            e.AddColumn("Almacén", "AM.Nombre")



            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' Copies the source note's rows in BasesAlbaranesCompra and then in ImpuestosEspAlbCompra
        ''' to the new note's ID. Both inserts run in e.Transaction, so they commit or roll back
        ''' together with the copied note.
        ''' </summary>
        Protected Overrides Sub OnAfterCopyRow(ByVal e As Pribeza.Data.AfterCopyEventArgs)
            ' Both parameters go to each of the two statements; the inserted rows take only
            ' @DestID from outside and read every other value from the source rows.
            Dim dst As New System.Data.SqlClient.SqlParameter("@DestID", e.DestinationID)
            Dim src As New System.Data.SqlClient.SqlParameter("@SourceID", e.SourceID)
            Dim SQL As String
            ' Each of the source's tax-base rows is duplicated with only Albaran changed to the
            ' new ID, so the column lists of the INSERT and the SELECT must stay in the same
            ' order.
            SQL = String.Format("INSERT INTO {0}.BasesAlbaranesCompra" + vbCrLf + _
                                "                                (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, ImpEsp," + vbCrLf + _
                                "                                 Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)" + vbCrLf + _
                                vbTab + "                    SELECT   @DestID, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel," + vbCrLf + _
                                vbTab + vbTab + "                         GasFin, ImpGasFin, ImpEsp, Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF" + vbCrLf + _
                                vbTab + vbTab + "                FROM {1}.BasesAlbaranesCompra WHERE Albaran = @SourceID", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
            ' A False result cancels the copy and returns at once, so the special-tax rows are not
            ' copied and the base OnAfterCopyRow is not called.
            If Not MyBase.ICONN.ExecuteNonQuery(SQL, e.Transaction, dst, src) Then
                e.Cancel = True
                Exit Sub
            End If
            'Impuestos Especiales
            SQL = String.Format("INSERT INTO {0}.ImpuestosEspAlbCompra (Albaran, Impuesto, Importe)" + vbCrLf + _
                                vbTab + "                    SELECT @DestID, Impuesto, Importe FROM {1}.ImpuestosEspAlbCompra WHERE Albaran = @SourceID", _
                                GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
            ' Handled the same way as the first insert; past this point both copies have
            ' succeeded.
            If Not MyBase.ICONN.ExecuteNonQuery(SQL, e.Transaction, dst, src) Then
                e.Cancel = True
                Exit Sub
            End If

            ' The base hook runs only when both inserts succeeded.
            MyBase.OnAfterCopyRow(e)
        End Sub

        ''' <summary>
        ''' The copy gets the current WorkDate and a NetoConformado of 0 before the base class
        ''' carries on.
        ''' </summary>
        Protected Overrides Sub OnCopyRow(ByVal e As Pribeza.Data.DbCancelEventArgs)
            Me.Fecha = GlobalCompoments.Preferences.WorkDate
            Me.NetoConformado = 0
            MyBase.OnCopyRow(e)
        End Sub

        Protected Overrides Sub OnBeforeInsertNew(ByVal e As Pribeza.Data.BeforeInsertNewEventArgs)
            ' The base class runs first; the ID is filled in here only if it is still "." or empty
            ' afterwards.
            MyBase.OnBeforeInsertNew(e)

            ' An ID of "." or empty asks for automatic numbering. VB's = on strings treats Nothing
            ' as empty, so a Nothing ID also takes this path.
            If e.ID = "." OrElse e.ID = "" Then
                Dim serie As String = String.Empty

                ' The warehouse is read in the insert's transaction using this note's Almacen, so
                ' Almacen must be set before the insert; Using disposes the table afterwards.
                Using alm As New Maestros.Articulos.Almacenes
                    alm.Read(Almacen, e.Transaction)
                    serie = alm.SerieAlbaranCompra
                End Using

                ' The series falls back from the warehouse to the user preferences to the company.
                ' For example, an empty warehouse series and a user series "B" give "B", and the
                ' company series is read only if both are empty. Reaching this step needs
                ' UserPreferences to be loaded.
                If serie = "" Then serie = GlobalCompoments.Preferences.UserPreferences.SerieAlbaranCompra
                If serie = "" Then serie = GlobalCompoments.Preferences.CurrentEmpresa.SerieAlbaranCompra
                ' The chosen series, the note's Fecha and its Almacen go to ResolveSerie, whose
                ' result becomes the new ID.
                e.ID = Validations.Validations.ResolveSerie(serie, Fecha, Me.Almacen, True)
            End If
        End Sub

    End Class
End Namespace
