' Describes one detail line of a sales budget as a table row: the constructor names the table,
' takes the current schema and registers each column with its length or decimal places. The typed
' properties read and write those columns through Item by field name. The three discount setters
' each store their value first and then pass all three discounts to Math.CascadeDto. The current
' preferences and company must be loaded before an instance is built, because the constructor
' reads them.
Imports System.ComponentModel

Namespace Movimientos.Almacen

''' <summary>
''' The third argument repeats the table name set in the constructor, so a rename has to change both
''' places.
''' </summary>
<FENLEREN.Data.Common.Auditable("Movimiento de Almacén", "Presupuestos de Venta (Líneas de Detalle)", "LineasPresupuestos")> _
Public Class LPresupuestos : Inherits FENLEREN.Data.Common.DataTable

#Region " Constructor "
	''' <summary>
	''' CurrentSchema and CurrentEmpresa are read here, so constructing a line before preferences
	''' are loaded fails at this point.
	''' </summary>
	Public Sub New()
		MaxIdLenght = 10
		Schema = GlobalCompoments.Preferences.CurrentSchema
		TableName = "LineasPresupuestos"

		With FieldCollection
			' The key to the parent budget is 10 characters, the same figure given to MaxIdLenght
			' above.
			.AddText("Presupuesto", 10).IsForeignKey = True
			.AddNumeric("SortIndex")
			.AddText("Articulo", 50)
            .AddText("Descripcion", 2000)
            .AddText("UndMedida", 2)
            ' Variante uses the three-argument overload with a True flag, the same declaration the
            ' ticket lines use.
            .AddText("Variante", 4, True)
			.AddText("Almacen", 2)
			' Decimal places come from the company active at construction; an instance built
			' earlier keeps the old precision after the company changes.
			.AddNumeric("Unidades", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
			.AddNumeric("Precio", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta)
			.AddNumeric("Dto1", 2)
			.AddNumeric("Dto2", 2)
			.AddNumeric("Dto3", 2)
			' Coste keeps 6 decimals while Importe and Neto keep 2, so unit costs are stored at a
			' finer precision than line totals.
			.AddNumeric("Coste", 6)
			.AddText("Iva", 2)
			.AddNumeric("Importe", 2)
			.AddNumeric("Neto", 2)
		End With
	End Sub
#End Region

#Region " Properties "

	''' <summary>
	''' Browsable(False) hides the property from property grids and ReadOnly(True) marks it
	''' read-only there; code can still call the setter.
	''' </summary>
	<Browsable(False), [ReadOnly](True)> _
	Public Property Presupuesto() As String
		Get
			' Item returns an untyped value that is converted implicitly to the declared property
			' type on return.
			Return Me.Item("Presupuesto")
		End Get
		Set(ByVal Value As String)
			Me.Item("Presupuesto") = Value
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property SortIndex() As Integer
		Get
			Return Me.Item("SortIndex")
		End Get
		Set(ByVal Value As Integer)
			Me.Item("SortIndex") = Value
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
	Public Property Neto() As Decimal
		Get
			Return Me.Item("Neto")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Neto") = Value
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
	Public Property Descripcion() As String
		Get
			Return Me.Item("Descripcion")
		End Get
		Set(ByVal Value As String)
			Me.Item("Descripcion") = Value
		End Set
	End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property UndMedida() As String
        Get
            Return Me.Item("UndMedida")
        End Get
        Set(ByVal Value As String)
            Me.Item("UndMedida") = Value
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
	Public Property Dto1() As Decimal
		Get
			Return Me.Item("Dto1")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Dto1") = Value
			' The value is stored before the call, so the getters passed to CascadeDto already
			' include the discount just set; the same order is used in Dto2 and Dto3.
			FENLEREN.Data.Math.Math.CascadeDto(Dto1, Dto2, Dto3)
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Dto2() As Decimal
		Get
			Return Me.Item("Dto2")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Dto2") = Value
			FENLEREN.Data.Math.Math.CascadeDto(Dto1, Dto2, Dto3)
		End Set
	End Property

	<Browsable(False), [ReadOnly](True)> _
	Public Property Dto3() As Decimal
		Get
			Return Me.Item("Dto3")
		End Get
		Set(ByVal Value As Decimal)
			Me.Item("Dto3") = Value
			FENLEREN.Data.Math.Math.CascadeDto(Dto1, Dto2, Dto3)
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
	Public Property CodIVA() As String
		Get
			' Callers use the name CodIVA, but the value is kept in the IVA column that the
			' constructor registered.
			Return Me.Item("IVA")
		End Get
		Set(ByVal Value As String)
			Me.Item("IVA") = Value
		End Set
	End Property

#End Region

End Class

End Namespace
