' Describes one line of a point-of-sale ticket as a table row. The constructor sets the id length,
' table name and current schema, then registers the columns. These include a single discount, a
' rounding discount, a numeric VAT rate next to the VAT code, and lot, expiry date, unit and
' location fields. Every property is a plain pass-through to Item by field name. Unlike the budget
' lines, no setter here calls another routine, so changing Unidades, Precio or a discount leaves
' Importe and Neto as they were until the caller updates them.
Imports System.ComponentModel
Imports Pribeza.Data
Imports FENLEREN.Data.Common

Namespace Movimientos.Almacen
''' <summary>
''' The table name given to the audit attribute must stay equal to the TableName assigned in the
''' constructor.
''' </summary>
<Auditable("TPV", "lineas de Tickets", "LineasTickets")>
Public Class LTickets : Inherits FENLEREN.Data.Common.DataTable

#Region " Constructor "
	''' <summary>
	''' Reads the current schema and company from GlobalCompoments, so preferences must be loaded
	''' before a ticket line is created.
	''' </summary>
	Public Sub New()
		MaxIdLenght = 10
		TableName = "LineasTickets"
		Schema = GlobalCompoments.Preferences.CurrentSchema

		With FieldCollection
			' The ticket key column is 8 characters, set apart from the MaxIdLenght of 10 above.
			.AddText("Ticket", 8).IsForeignKey = True
			.AddNumeric("SortIndex")
			.AddText("Articulo", 50)
			.AddText("Almacen", 2)
			.AddText("Descripcion", 2000)
			.AddText("IVA", 2)
			' Units and price take their decimal places from the company active at construction
			' time.
			.AddNumeric("Unidades", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
			.AddNumeric("Precio", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta)
			.AddNumeric("Dto", 2)
			.AddNumeric("Importe", 2)
			.AddNumeric("Coste", 6)
			.AddNumeric("Neto", 2)
			' TipoIVA keeps a numeric value with 2 decimals beside the two-character IVA code.
			.AddNumeric("TipoIVA", 2)
            .AddNumeric("DtoRedondeo", 2)
            .AddText("Lote", 50)
            ' Caducidad is read back through a nullable Date property, so a line may have no
            ' expiry date.
            .AddDate("Caducidad", False, True)
            ' UndMedida and Ubicacion use the overload that takes a Boolean and no explicit
            ' length.
            .AddText("UndMedida", False)
            .AddText("Ubicacion", False)
            .AddText("Variante", 4, True)
		End With
	End Sub

#End Region

#Region " Properties "

	<Browsable(False), [ReadOnly](True)> _
	Public Property SortIndex() As Int32
		Get
			Return Me.Item("SortIndex")
		End Get
		Set(ByVal Value As Int32)
			Me.Item("SortIndex") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Ticket() As String
		Get
			Return Me.Item("Ticket")
		End Get
		Set(ByVal Value As String)
			Me.Item("Ticket") = Value
		End Set
	End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Caducidad() As Date?
        Get
            Return Me.Item("Caducidad")
        End Get
        Set(ByVal value As Date?)
            Me.Item("Caducidad") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Lote() As String
        Get
            Return Me.Item("Lote")
        End Get
        Set(ByVal value As String)
            Me.Item("Lote") = value
        End Set
    End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property DtoRedondeo() As Decimal
		Get
			Return Me.Item("DtoRedondeo")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("DtoRedondeo") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property TipoIVA() As Decimal
		Get
			Return Me.Item("TipoIVA")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("TipoIVA") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Coste() As Decimal
		Get
			Return Me.Item("Coste")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Coste") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Neto() As Decimal
		Get
			Return Me.Item("Neto")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Neto") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Importe() As Decimal
		Get
			Return Me.Item("Importe")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Importe") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Articulo() As String
		Get
			Return Me.Item("Articulo")
		End Get
		Set(ByVal Value As String)
			Me.Item("Articulo") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Almacen() As String
		Get
			Return Me.Item("Almacen")
		End Get
		Set(ByVal Value As String)
			Me.Item("Almacen") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Descripcion() As String
		Get
			Return Me.Item("Descripcion")
		End Get
		Set(ByVal Value As String)
			Me.Item("Descripcion") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property IVA() As String
		Get
			Return Me.Item("IVA")
		End Get
		Set(ByVal Value As String)
			Me.Item("IVA") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Unidades() As Decimal
		Get
			Return Me.Item("Unidades")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Unidades") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Precio() As Decimal
		Get
			Return Me.Item("Precio")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Precio") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Dto() As Decimal
		Get
			Return Me.Item("Dto")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Dto") = Value
		End Set
	End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Variante() As String
        Get
            Return Me.Item("Variante")
        End Get
        Set(ByVal value As String)
            Me.Item("Variante") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property UndMedida() As String
        Get
            Return Me.Item("UndMedida")
        End Get
        Set(ByVal value As String)
            Me.Item("UndMedida") = value
        End Set
    End Property


    <Browsable(False), [ReadOnly](True)>
    Public Property Ubicacion() As String
        Get
            Return Me.Item("Ubicacion")
        End Get
        Set(ByVal value As String)
            Me.Item("Ubicacion") = value
        End Set
    End Property

#End Region

End Class
End Namespace
