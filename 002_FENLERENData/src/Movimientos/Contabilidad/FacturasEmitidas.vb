' Maps issued invoices onto the FacturasEmitidas table through the Common.DataTable base. Each row
' holds the invoice amounts, a copy of the customer's identity and address columns, and optional
' EjercicioAsiento/NumeroAsiento and EjModelo303/IdModelo303 links. The constructor registers the
' columns, and the properties read or write them through Me.Item, passing enum-typed columns
' through bytes. Ejercicio is the only value also kept in a private field, and both NumeroRepetido
' and ListaFacturas build their SQL from that field, so the property must be assigned before
' either is called. OnSearchBegin sets up the filters and result columns of the search.
Imports FENLEREN.Data.Common
Imports System.ComponentModel
Imports System.Windows.Forms
Imports FENLEREN.Data.Maestros
Imports Pribeza.Data


Namespace Movimientos.Contabilidad
    <Auditable("Movimiento de Contabilidad", "Facturas Emitidas", "FacturasEmitidas")>
    Public Class FacturasEmitidas
        Inherits Common.DataTable

        ''' <summary>
        ''' Cached year used by the SQL methods; only the Ejercicio setter in this class writes it,
        ''' so it stays 0 until that setter runs, whatever the Ejercicio column holds.
        ''' </summary>
        Private _Ejercicio As Short

        ''' <summary>
        ''' Ejercicio is flagged as a key here, whereas the detail table only flags it as a filter;
        ''' ids are limited to 6 characters.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.FixedLenght = True
            Me.MaxIdLenght = 6
            Me.Schema = GlobalCompoments.Preferences.CurrentSchema
            Me.TableName = "FacturasEmitidas"

            'campos TABLA FacturasEmitidas
            Me.FieldCollection.AddNumeric("Ejercicio").IsKey = True
            ' The lambda is not evaluated here, so WorkDate is read only when the base asks for
            ' the default, not when the field is defined.
            Me.FieldCollection.AddDate("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            Me.FieldCollection.AddDate("FechaOperacion").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            ' Nfra is the invoice number that NumeroRepetido, the search filters and ListaFacturas
            ' all use; Factura is a separate column that none of them reads.
            Me.FieldCollection.AddText("Nfra", 10, False)
            Me.FieldCollection.AddText("Factura", 10, True)
            Me.FieldCollection.AddNumeric("TipoIva")
            Me.FieldCollection.AddNumeric("Tipo340")
            Me.FieldCollection.AddText("Comentario", 200)
            ' Each amount column takes 2 as the extra argument, matching its Decimal property and
            ' the 2 passed to the amount filters in OnSearchBegin.
            Me.FieldCollection.AddNumeric("ImporteTotal", 2)
            Me.FieldCollection.AddNumeric("ImporteBase", 2)
            Me.FieldCollection.AddNumeric("ImporteIVA", 2)
            Me.FieldCollection.AddNumeric("ImporteReq", 2)
            Me.FieldCollection.AddText("Cliente", 6)
            Me.FieldCollection.AddText("ClNif", 15)
            Me.FieldCollection.AddNumeric("ClTipoNIF", True)
            Me.FieldCollection.AddText("ClNombre", 200)
            Me.FieldCollection.AddText("ClApellido1", 100)
            Me.FieldCollection.AddText("ClApellido2", 100)
            Me.FieldCollection.AddText("ClNombreFiscal", 200)
            Me.FieldCollection.AddText("ClNombreComercial", 200)
            Me.FieldCollection.AddText("ClDomicilio", 200)
            Me.FieldCollection.AddText("ClPoblacion", 100)
            Me.FieldCollection.AddText("ClProvincia", 100)
            Me.FieldCollection.AddText("ClCP", 10)
            Me.FieldCollection.AddText("ClTelfs", 25)
            Me.FieldCollection.AddText("Pais", 2, True)
            ' The default of 1 reads back through the Boolean property as True.
            Me.FieldCollection.AddBoolean("Contabilizable").DefaultValue = 1
            Me.FieldCollection.AddNumeric("EjercicioAsiento", True)
            Me.FieldCollection.AddText("NumeroAsiento", 6, True)
            Me.FieldCollection.AddText("DesdeFra", 10)
            Me.FieldCollection.AddText("HastaFra", 10)
            Me.FieldCollection.AddNumeric("NumeroFras")
            Me.FieldCollection.AddNumeric("EjModelo303", True)
            Me.FieldCollection.AddText("IdModelo303", 4, True)
        End Sub

        <Browsable(False), [ReadOnly](True)>
        Public Property Ejercicio As Short
            Get
                ' Returns the cached field rather than the column, so a value placed in the column
                ' by any other path is not seen here.
                Return _Ejercicio
            End Get
            Set(ByVal value As Short)
                ' Writes both the column and the cache so that the SQL methods and the stored row
                ' agree on the year.
                Me.Item("Ejercicio") = value
                _Ejercicio = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Fecha As Date
            Get
                Return Me.Item("Fecha")
            End Get
            Set(ByVal value As Date)
                Me.Item("Fecha") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property FechaOperacion As Date
            Get
                Return Me.Item("FechaOperacion")
            End Get
            Set(ByVal value As Date)
                Me.Item("FechaOperacion") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Nfra As String
            Get
                Return Me.Item("Nfra")
            End Get
            Set(ByVal value As String)
                Me.Item("Nfra") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Factura As String
            Get
                Return Me.Item("Factura")
            End Get
            Set(ByVal value As String)
                Me.Item("Factura") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property TipoIva As Clientes.RegimenesDeIva
            Get
                ' The column holds a byte: the getter narrows with CByte before casting to
                ' Clientes.RegimenesDeIva, and the setter stores CByte of the enum, so values
                ' round-trip only within 0–255.
                Return CType(CByte(Me.Item("TipoIva")), Clientes.RegimenesDeIva)
            End Get
            Set(ByVal value As Clientes.RegimenesDeIva)
                Me.Item("TipoIva") = CByte(value)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Tipo340 As TiposFacturasEmitidas
            Get
                ' The getter narrows to a byte before the cast, so a stored value must fit in
                ' 0–255.
                Return CType(CByte(Me.Item("Tipo340")), TiposFacturasEmitidas)
            End Get
            Set(ByVal value As TiposFacturasEmitidas)
                ' Writes the enum value itself, without the CByte narrowing that TipoIva's setter
                ' applies.
                Me.Item("Tipo340") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Comentario As String
            Get
                Return Me.Item("Comentario")
            End Get
            Set(ByVal value As String)
                Me.Item("Comentario") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ImporteTotal As Decimal
            Get
                Return Me.Item("ImporteTotal")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteTotal") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ImporteBase As Decimal
            Get
                Return Me.Item("ImporteBase")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteBase") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ImporteIVA As Decimal
            Get
                Return Me.Item("ImporteIVA")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteIVA") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ImporteReq As Decimal
            Get
                Return Me.Item("ImporteReq")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("ImporteReq") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Cliente As String
            Get
                Return Me.Item("Cliente")
            End Get
            Set(ByVal value As String)
                Me.Item("Cliente") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClNif As String
            Get
                Return Me.Item("ClNif")
            End Get
            Set(ByVal value As String)
                Me.Item("ClNif") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClTipoNIF As Nullable(Of Clientes.TiposDeDocumentoIVA)
            Get
                ' The Nothing check comes first because CByte(Nothing) yields 0, which would
                ' report a document type that was never stored instead of an empty Nullable.
                If Me.Item("ClTipoNIF") Is Nothing Then
                    Return Nothing
                Else
                    Return CType(CByte(Me.Item("ClTipoNIF")), Clientes.TiposDeDocumentoIVA)
                End If
            End Get
            Set(ByVal value As Nullable(Of Clientes.TiposDeDocumentoIVA))
                ' Mirrors the getter: an empty Nullable clears the column to Nothing, and a value
                ' is stored as its byte.
                If value.HasValue Then
                    Me.Item("ClTipoNIF") = CByte(value.Value)
                Else
                    Me.Item("ClTipoNIF") = Nothing
                End If
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClNombre As String
            Get
                Return Me.Item("ClNombre")
            End Get
            Set(ByVal value As String)
                Me.Item("ClNombre") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClApellido1 As String
            Get
                Return Me.Item("ClApellido1")
            End Get
            Set(ByVal value As String)
                Me.Item("ClApellido1") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClApellido2 As String
            Get
                Return Me.Item("ClApellido2")
            End Get
            Set(ByVal value As String)
                Me.Item("ClApellido2") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClNombreFiscal As String
            Get
                Return Me.Item("ClNombreFiscal")
            End Get
            Set(ByVal value As String)
                Me.Item("ClNombreFiscal") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClNombreComercial As String
            Get
                Return Me.Item("ClNombreComercial")
            End Get
            Set(ByVal value As String)
                Me.Item("ClNombreComercial") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClDomicilio As String
            Get
                Return Me.Item("ClDomicilio")
            End Get
            Set(ByVal value As String)
                Me.Item("ClDomicilio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClPoblacion As String
            Get
                Return Me.Item("ClPoblacion")
            End Get
            Set(ByVal value As String)
                Me.Item("ClPoblacion") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClProvincia As String
            Get
                Return Me.Item("ClProvincia")
            End Get
            Set(ByVal value As String)
                Me.Item("ClProvincia") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property ClCp As String
            Get
                Return Me.Item("ClCp")
            End Get
            Set(ByVal value As String)
                Me.Item("ClCp") = value
            End Set
        End Property

        Public Property ClTelefonos As String
            Get
                ' This property name differs from its column: it reads and writes ClTelfs, the
                ' name registered in the constructor.
                Return Me.Item("ClTelfs")
            End Get
            Set(ByVal value As String)
                Me.Item("ClTelfs") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Pais As String
            Get
                Return Me.Item("Pais")
            End Get
            Set(ByVal value As String)
                Me.Item("Pais") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Contabilizable As Boolean
            Get
                Return Me.Item("Contabilizable")
            End Get
            Set(ByVal value As Boolean)
                Me.Item("Contabilizable") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property EjercicioAsiento As Nullable(Of Short)
            Get
                Return Me.Item("EjercicioAsiento")
            End Get
            Set(ByVal value As Nullable(Of Short))
                Me.Item("EjercicioAsiento") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property NumeroAsiento As String
            Get
                Return Me.Item("NumeroAsiento")
            End Get
            Set(ByVal value As String)
                Me.Item("NumeroAsiento") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property DesdeFra As String
            Get
                Return Me.Item("DesdeFra")
            End Get
            Set(ByVal value As String)
                Me.Item("DesdeFra") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property HastaFra As String
            Get
                Return Me.Item("HastaFra")
            End Get
            Set(ByVal value As String)
                Me.Item("HastaFra") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property NumeroFras As Short
            Get
                Return Me.Item("NumeroFras")
            End Get
            Set(ByVal value As Short)
                Me.Item("NumeroFras") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property EjModelo303 As Nullable(Of Short)
            Get
                ' Tested first because converting Nothing to Short gives 0, which would report
                ' year 0 instead of no value.
                If Me.Item("EjModelo303") Is Nothing Then
                    Return Nothing
                Else
                    Return CType(Me.Item("EjModelo303"), Short)
                End If
            End Get
            Set(ByVal value As Nullable(Of Short))
                Me.Item("EjModelo303") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property IdModelo303 As String
            Get
                Return Me.Item("IdModelo303")
            End Get
            Set(ByVal value As String)
                Me.Item("IdModelo303") = value
            End Set
        End Property

        ''' <summary>
        ''' Adds all filters first and then the result columns, and only after that passes the
        ''' completed arguments to the base handler.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
            e.Title = "Búsqueda de Facturas Emitidas"

            ' A single Clientes instance serves as the related table for both Cliente range
            ' filters.
            Dim Clientes As New Clientes.Clientes

            ' Each from/to pair applies GreaterThanOrEqualTo and LessThanOrEqualTo to the same
            ' column, so both ends are inclusive. For example, from day 1 to day 31 of a month
            ' keeps invoices dated on day 1 and on day 31.
            e.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.GreaterThanOrEqualTo, "Fecha")
            e.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.LessThanOrEqualTo, "Fecha")
            e.AddDatePickerFilter("Desde Fecha Operación", SearchCondition.GreaterThanOrEqualTo, "FechaOperacion")
            e.AddDatePickerFilter("Hasta Fecha Operación", SearchCondition.LessThanOrEqualTo, "FechaOperacion")
            ' The widths 10, 6 and 6 in these text filters match the widths given to Nfra, Cliente
            ' and NumeroAsiento in the constructor.
            e.AddTextFilter("Desde Número Factura", SearchCondition.GreaterThanOrEqualTo, False, 10, "NFra")
            e.AddTextFilter("Hasta Número Factura", SearchCondition.LessThanOrEqualTo, False, 10, "NFra")
            ' One value is matched against two columns, so a customer can be found by either
            ' ClNombreFiscal or ClNombreComercial.
            e.AddTextFilter("Nombre del cliente", SearchCondition.AnyCoincidence, "ClNombreFiscal", "ClNombreComercial")
            e.AddTextFilter("Comentario de la Factura", SearchCondition.AnyCoincidence, "Comentario")
            e.AddTextFilter("Desde Cliente", SearchCondition.GreaterThanOrEqualTo, True, 6, "Cliente").RelatedTable = Clientes
            e.AddTextFilter("Hasta Cliente", SearchCondition.LessThanOrEqualTo, True, 6, "Cliente").RelatedTable = Clientes
            e.AddTextFilter("Desde Número Asiento", SearchCondition.GreaterThanOrEqualTo, True, 6, "NumeroAsiento")
            e.AddTextFilter("Hasta Número Asiento", SearchCondition.LessThanOrEqualTo, True, 6, "NumeroAsiento")
            ' Both amount filters lower MinValue to -999999999999 so that negative totals can be
            ' entered. The string has no separators, so CDec gives the same value under any
            ' culture. Both filters act on ImporteTotal, which has no result column below.
            e.AddNumericFilter("Desde Importe", SearchCondition.GreaterThanOrEqualTo, 2, "ImporteTotal").MinValue = CDec("-999999999999")
            e.AddNumericFilter("Hasta Importe", SearchCondition.LessThanOrEqualTo, 2, "ImporteTotal").MinValue = CDec("-999999999999")

            e.AddColumn("Número Factura", "NFra")
            e.AddColumn("Fecha")
            e.AddColumn("Fecha Operación", "FechaOperacion")
            e.AddColumn("Cliente")
            e.AddColumn("Nombre Fiscal", "ClNombreFiscal")
            ' Only the three amount columns are right-aligned.
            e.AddColumn("Base Imponible", "ImporteBase").Align = HorizontalAlignment.Right
            e.AddColumn("Importe IVA", "ImporteIVA").Align = HorizontalAlignment.Right
            e.AddColumn("Importe Recargo", "ImporteReq").Align = HorizontalAlignment.Right
            e.AddColumn("Asiento", "NumeroAsiento")
            e.AddColumn("Comentario")

            MyBase.OnSearchBegin(e)
        End Sub

        ''' <summary>
        ''' Counts the other rows of the cached year that share this Nfra and ClNif, excluding the
        ''' current row by ID, so 0 means the number is free for that ClNif. For example, with
        ''' Ejercicio 7 and ID 15, one other row from year 7 holding the same Nfra and ClNif gives
        ''' 1. The Factura argument is compared with Nfra, not with the Factura column.
        ''' </summary>
        Public Function NumeroRepetido(ByVal Factura As String, ByVal Nif As String) As Integer
            Dim SQL As String
            ' The table name and the cached Ejercicio (a Short, so only digits and a sign) are
            ' formatted into the text; the invoice number, ClNif and the current ID are passed as
            ' SqlParameters.
            SQL = String.Format("SELECT Count(*) FROM {0} WHERE Nfra = @Factura AND ClNif = @Nif AND Ejercicio = {1} AND ID <> @ID", Me.SQLTableName, Me.Ejercicio)
            Return ICONN.ExecuteScalar(SQL, New System.Data.SqlClient.SqlParameter("@Factura", Factura), New System.Data.SqlClient.SqlParameter("@Nif", Nif), New System.Data.SqlClient.SqlParameter("@ID", Me.ID))
        End Function

        ''' <summary>
        ''' Returns at most HowMany rows of the cached year, highest ID first. HowMany is a UShort,
        ''' so 0 to 65535: 20 over a year with 5 rows returns those 5, and 0 returns no rows.
        ''' </summary>
        Public Function ListaFacturas(ByVal HowMany As UShort) As System.Data.DataTable
            Dim SQL As String

            ' All three format values are numbers or the table name. Rows are ordered by ID, not
            ' by Fecha, so an invoice recorded later with an earlier date still comes first.
            SQL = String.Format("SELECT TOP({0}) ID, Nfra, Fecha, FechaOperacion, Cliente, ClNombreFiscal, ImporteBase, 
                                                                    ImporteIVA, ImporteReq, ImporteTotal, NumeroAsiento, Comentario
	                                FROM {1} WHERE Ejercicio = {2} ORDER BY ID DESC", HowMany.ToString, Me.SQLTableName, Me.Ejercicio.ToString)
            Return Me.ICONN.ExecuteReadToTable(SQL)
        End Function
    End Class

End Namespace
