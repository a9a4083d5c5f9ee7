' Defines the data table for customer reservations, built on a shared data-table base that stores
' values by field name. The constructor registers the columns with their lengths and optional
' defaults. The typed properties read and write those same named fields, so a name used in a
' property has to match one registered here. OnSearchBegin sets up the generic search screen with
' filters, joins to customers, sellers and reservation lines, and result columns, then passes
' control to the base. OnBeforeInsertNew builds a series-based identifier when a new record
' arrives without one.
Imports Pribeza.Data
Imports Pribeza.WinForms


Namespace Movimientos.Almacen

    <FENLEREN.Data.Common.Auditable("TPV", "Reservas", "Reservas")> _
    Public Class Reservas
        Inherits FENLEREN.Data.Common.DataTable

        '#Region "Constructors"

        Public Sub New()
            MyBase.New()

            ' Identifiers are limited to eight characters, the same length given to the Ticket
            ' field below.
            Me.MaxIdLenght = 8
            Me.TableName = "Reservas"
            ' The schema is read from the preferences at construction time, so an instance keeps
            ' the schema that was current when it was created.
            Me.Schema = GlobalCompoments.Preferences.CurrentSchema

            Me.FieldCollection.AddDate("Fecha", False)
            ' FechaEntrega gets an extra True flag that Fecha does not have, which matches the
            ' nullable Date? exposed by its property.
            Me.FieldCollection.AddDate("FechaEntrega", False, True)
            Me.FieldCollection.AddText("Cliente", 6)
            Me.FieldCollection.AddText("Vendedor", 3)
            Me.FieldCollection.AddText("Almacen", 2)
            Me.FieldCollection.AddText("Tarifa", 2, True)
            Me.FieldCollection.AddText("Referencia", 100)
            Me.FieldCollection.AddText("ObsPantalla", 2000)
            Me.FieldCollection.AddText("ObsImprimir", 2000)
            Me.FieldCollection.AddNumeric("Total", 2)
            Me.FieldCollection.AddNumeric("Pagado", 2)
            ' Ticket stays empty while the reservation is pending. The Estado column and the
            ' status filter in the search both treat a null Ticket as pending and any value as
            ' served.
            Me.FieldCollection.AddText("Ticket", 8, True)

            'Cliente facturado independientemente del que figure en Cliente
            Me.FieldCollection.AddText("ClNif", 15)
            ' ClTipoNIF is numeric with no size given; its property stores the document-type enum
            ' in it as a byte or leaves it null.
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
            ' RegimenIVA holds the VAT regime enum as a number, written through the byte
            ' conversion in its property.
            Me.FieldCollection.AddNumeric("RegimenIVA")

            ' Defaults are set only when user preferences are loaded, so a table created without
            ' them has no default date, seller or warehouse.
            If Not GlobalCompoments.Preferences.UserPreferences Is Nothing Then
                ' Fecha uses a function rather than a fixed value, so the work date is read each
                ' time the default is evaluated. The seller and warehouse below are captured once,
                ' here.
                Me.FieldCollection.Item("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
                Me.FieldCollection.Item("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
                Me.FieldCollection.Item("Almacen").DefaultValue = GlobalCompoments.Preferences.CurrentAlmacen
            End If
        End Sub

        '#End Region

        '#Region "Properties"

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ObsImprimir() As String
            Get
                Return MyBase.Item("ObsImprimir")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ObsImprimir") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ObsPantalla() As String
            Get
                Return MyBase.Item("ObsPantalla")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ObsPantalla") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Referencia() As String
            Get
                Return MyBase.Item("Referencia")
            End Get
            Set(ByVal value As String)
                MyBase.Item("Referencia") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Ticket() As String
            Get
                Return MyBase.Item("Ticket")
            End Get
            Set(ByVal value As String)
                MyBase.Item("Ticket") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Tarifa() As String
            Get
                Return MyBase.Item("Tarifa")
            End Get
            Set(ByVal value As String)
                MyBase.Item("Tarifa") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Fecha() As Date
            Get
                Return MyBase.Item("Fecha")
            End Get
            Set(ByVal value As Date)
                MyBase.Item("Fecha") = value
            End Set
        End Property
        ''' <summary>
        ''' Shadows hides a base member of the same name, so code holding a Reservas reference uses
        ''' this typed nullable version.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Shadows Property FechaEntrega() As Date?
            Get
                Return MyBase.Item("FechaEntrega")
            End Get
            Set(ByVal value As Date?)
                MyBase.Item("FechaEntrega") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Cliente() As String
            Get
                Return MyBase.Item("Cliente")
            End Get
            Set(ByVal value As String)
                MyBase.Item("Cliente") = value
            End Set
        End Property
        ''' <summary>
        ''' Shadows hides a base member of the same name, so code holding a Reservas reference gets
        ''' the enum-typed value.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Shadows Property RegimenIVA() As FENLEREN.Data.Maestros.Clientes.RegimenesDeIva
            Get
                Return MyBase.Item("RegimenIVA")
            End Get
            Set(ByVal value As FENLEREN.Data.Maestros.Clientes.RegimenesDeIva)
                ' The enum goes through CByte before being stored as Integer, so a value outside 0
                ' to 255 raises an overflow instead of being written.
                MyBase.Item("RegimenIVA") = CInt(CByte(value))
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Vendedor() As String
            Get
                Return MyBase.Item("Vendedor")
            End Get
            Set(ByVal value As String)
                MyBase.Item("Vendedor") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Almacen() As String
            Get
                Return MyBase.Item("Almacen")
            End Get
            Set(ByVal value As String)
                MyBase.Item("Almacen") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Total() As Decimal
            Get
                Return MyBase.Item("Total")
            End Get
            Set(ByVal value As Decimal)
                MyBase.Item("Total") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property Pagado() As Decimal
            Get
                Return MyBase.Item("Pagado")
            End Get
            Set(ByVal value As Decimal)
                MyBase.Item("Pagado") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public ReadOnly Property PdteCobro() As Decimal
            Get
                ' The outstanding amount is derived, not stored: Total 120.50 with Pagado 50 gives
                ' 70.50, and an overpayment gives a negative result.
                Return Me.Total - Me.Pagado
            End Get
        End Property


        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClNif() As String
            Get
                Return MyBase.Item("ClNif")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClNif") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClTipoNIF() As FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA?
            Get
                ' A missing value maps to a null enum instead of reaching the byte conversion
                ' below.
                If MyBase.Item("ClTipoNIF") Is Nothing Then
                    Return Nothing
                Else
                    ' The stored number is narrowed to a byte before the cast, mirroring the
                    ' setter, so a stored 3 comes back as the enum member whose value is 3.
                    Return CType(CByte(MyBase.Item("ClTipoNIF")), FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA)
                End If
            End Get
            Set(ByVal value As FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA?)
                If value.HasValue Then
                    MyBase.Item("ClTipoNIF") = CByte(value.Value)
                Else
                    ' Clearing the property writes Nothing, so the column goes back to null.
                    MyBase.Item("ClTipoNIF") = Nothing
                End If
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClNombre() As String
            Get
                Return MyBase.Item("ClNombre")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClNombre") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClApellido1() As String
            Get
                Return MyBase.Item("ClApellido1")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClApellido1") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClApellido2() As String
            Get
                Return MyBase.Item("ClApellido2")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClApellido2") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClNombreFiscal() As String
            Get
                Return MyBase.Item("ClNombreFiscal")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClNombreFiscal") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClNombreComercial() As String
            Get
                Return MyBase.Item("ClNombreComercial")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClNombreComercial") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClDomicilio() As String
            Get
                Return MyBase.Item("ClDomicilio")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClDomicilio") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClPoblacion() As String
            Get
                Return MyBase.Item("ClPoblacion")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClPoblacion") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClProvincia() As String
            Get
                Return MyBase.Item("ClProvincia")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClProvincia") = value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)> Public Property ClCp() As String
            Get
                Return MyBase.Item("ClCp")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClCp") = value
            End Set
        End Property
        ''' <summary>
        ''' Unlike the properties above, this one has no Browsable or ReadOnly attributes, so
        ''' designers and property grids show it. It maps to the field registered as ClTelfs.
        ''' </summary>
        Public Property ClTelefonos() As String
            Get
                Return MyBase.Item("ClTelfs")
            End Get
            Set(ByVal value As String)
                MyBase.Item("ClTelfs") = value
            End Set
        End Property
        '#End Region

        '#Region "Events"

        Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
            e.Title = "Búsqueda de Reservas"
            ' A single customer-name text is matched with StartWith against both the fiscal name
            ' and the commercial name.
            e.AddTextFilter("Nombre de Cliente", SearchCondition.StartWith, "ClNombreFiscal", "ClNombreComercial")
            ' The L prefix depends on the alias given to the LineasReservas relation below, so
            ' renaming either one breaks this filter.
            e.AddTextFilter("Descripción del artículo", SearchCondition.StartWith, "L.Descripcion")

            'Búsquedas propias para documentos de clientes
            e.AddTextFilter("Código del artículo", SearchCondition.Exactly, GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed, GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "L.Articulo")
            ' V is the alias of the sellers relation below.
            e.AddTextFilter("Nombre del Vendedor", SearchCondition.StartWith, "V.Nombre")

            ' Each date is offered as an inclusive From/To pair, using greater-or-equal and
            ' less-or-equal on the same column.
            e.AddDatePickerFilter("Desde Fecha Reserva", SearchCondition.EqualOrMajorThan, "Fecha")
            e.AddDatePickerFilter("Hasta Fecha Reserva", SearchCondition.EqualOrMinorThan, "Fecha")

            e.AddDatePickerFilter("Desde Fecha Entrega", SearchCondition.EqualOrMajorThan, "FechaEntrega")
            e.AddDatePickerFilter("Hasta Fecha Entrega", SearchCondition.EqualOrMinorThan, "FechaEntrega")

            ' The combo items carry NULL and NOT NULL as their values. Together with the NotEqual
            ' condition and the IsNull result type, they build the null test on Ticket.
            Dim lista As New List(Of ExtendedComboItem)
            lista.Add(New ExtendedComboItem("Pendiente de entrega", "NULL"))
            lista.Add(New ExtendedComboItem("Ya entregadas", "NOT NULL"))
            ' Ticket is qualified with the table name because other tables are joined into the
            ' search query, where a bare column name could be ambiguous.
            Dim FiltroEstado As SearchComboBoxField = e.AddComboBoxFilter("Estado de la reserva", SearchCondition.NotEqual, lista.ToArray, Me.TableName & ".Ticket")
            FiltroEstado.CanDelete = True
            FiltroEstado.ResultType = DbContentType.IsNull
            ' Preselecting the first item makes pending reservations the default view. CanDelete
            ' lets the user remove the filter to see all reservations.
            FiltroEstado.SelectedIndex = 0

            ' Customers and sellers are joined from this table's foreign keys to their ID. Lines
            ' are joined the other way, from this table's ID to LineasReservas.Reserva. The
            ' aliases A, V and L are the prefixes used by the filters above.
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.ExcludeResultsOfRelatedTable, "A")
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", RelationType.ExcludeResultsOfRelatedTable, "V")
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "LineasReservas", "ID", "Reserva", RelationType.ExcludeResultsOfRelatedTable, "L")

            e.AddColumn("Fecha")
            e.AddColumn("Fecha Entrega", "FechaEntrega")
            e.AddColumn("Cliente")
            e.AddColumn("Nombre Fiscal", "ClNombreFiscal")
            e.AddColumn("Nombre Comercial", "ClNombreComercial")
            e.AddColumn("Total")
            e.AddColumn("Referencia")
            ' Estado is computed in SQL from the same null test on Ticket as the status filter,
            ' qualified the same way.
            e.AddColumn("Estado", "CASE WHEN " & Me.TableName & ".Ticket IS NULL THEN 'Pendiente' ELSE 'Servido' END")

            ' The base handler runs after the filters, relations and columns are in place.
            MyBase.OnSearchBegin(e)
        End Sub

        Protected Overrides Sub OnBeforeInsertNew(ByVal e As BeforeInsertNewEventArgs)
            ' The base runs first, so the ID check below sees whatever the base may have set.
            MyBase.OnBeforeInsertNew(e)
            ' An ID is generated only when it is missing, meaning empty or a single dot. Any other
            ' ID supplied by the caller is kept as it is.
            If e.ID = "." OrElse e.ID = "" Then
                Dim serieTicket As String = String.Empty
                ' The warehouse record is read within the insert's own transaction and disposed
                ' straight after, keeping only its series.
                Using r As New Maestros.Articulos.Almacenes
                    r.Read(Me.Almacen, e.Transaction)
                    serieTicket = r.SerieTicket
                End Using
                ' The series falls back in order: warehouse, then user preferences, then company.
                ' For example, an empty warehouse series and a user series of B resolve with B.
                If serieTicket = "" Then serieTicket = GlobalCompoments.Preferences.UserPreferences.SerieTicket
                If serieTicket = "" Then serieTicket = GlobalCompoments.Preferences.CurrentEmpresa.SerieTicket
                ' The chosen series, the reservation date and the warehouse are passed to
                ' ResolveSerie, and its result becomes the new ID. Fecha and Almacen therefore
                ' need to be set before the record is saved.
                e.ID = Validations.Validations.ResolveSerie(serieTicket, Me.Fecha, Me.Almacen, True)
            End If
        End Sub

        '#End Region

    End Class

End Namespace
