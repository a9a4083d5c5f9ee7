' Defines one detail line of a sales invoice as a table-backed record. The constructor fixes the
' schema, the table name and the field list. Each property then reads or writes a field through
' the inherited indexer. Discount setters store the new value and then pass all three discounts to
' a shared cascade routine. Most properties are hidden from property browsers and marked read-only
' there; SortIndex is the exception, and the two margin fields have getters only.
Imports System.ComponentModel


Namespace Movimientos.Almacen

''' <summary>
''' The last argument names the same table that the constructor assigns to TableName, so a rename
''' has to change both places together.
''' </summary>
<FENLEREN.Data.Common.Auditable("Movimiento de Almacén", "Facturas de Venta (Linea de Detalle)", "LineasFacturasVenta")>
Public Class LFacturasVenta

    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        ' Set to 10, the same length given below to the Factura foreign-key text field.
        Me.MaxIdLenght = 10
        ' The schema is read from the current preferences once, when the instance is built, so an
        ' existing instance keeps it even if the preferences change later.
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "LineasFacturasVenta"

        ' AddText returns the field object, which lets the foreign-key flag that ties each line to
        ' its invoice be set in the same statement.
        Me.FieldCollection.AddText("Factura", 10).IsForeignKey = True
        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddText("Articulo", 50)
        Me.FieldCollection.AddText("Descripcion", 2000)
        Me.FieldCollection.AddText("UndMedida", 2, False)
        Me.FieldCollection.AddText("Variante", 4, True)
        Me.FieldCollection.AddText("Lote", 25, False)
        Me.FieldCollection.AddDate("Caducidad", False, True)
        ' Decimal places for units and price come from the current company at construction time;
        ' for example, if DecimalesUnidades is 3, Unidades is registered with 3 decimal places for
        ' the life of this instance.
        Me.FieldCollection.AddNumeric("Unidades", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
        Me.FieldCollection.AddNumeric("Precio", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta)
        Me.FieldCollection.AddNumeric("Dto1", 2)
        Me.FieldCollection.AddNumeric("Dto2", 2)
        Me.FieldCollection.AddNumeric("Dto3", 2)
        Me.FieldCollection.AddNumeric("Coste", 6)
        Me.FieldCollection.AddText("Iva", 2)
        Me.FieldCollection.AddNumeric("Importe", 2)
        Me.FieldCollection.AddNumeric("Neto", 2)
        Me.FieldCollection.AddText("Albaran", 10, True)
        Me.FieldCollection.AddText("Vendedor", 3, True)
        ' Both margin fields are read-only at the field level, matching the getter-only MrgNeto
        ' and MrgPmp properties further down.
        Me.FieldCollection.AddNumeric("MrgNeto", 2).ReadOnly = True
        Me.FieldCollection.AddNumeric("MrgPmp", 2).ReadOnly = True

    End Sub

    ''' <summary>
    ''' Browsable(False) hides the property from a PropertyGrid, and ReadOnly(True) makes
    ''' designer-driven editors treat it as non-editable, while code can still call the setter
    ''' directly.
    ''' </summary>
    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Factura As String
        Get
            Return Me("Factura")
        End Get
        Set
            Me("Factura") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Albaran As String
        Get
            Return Me("Albaran")
        End Get
        Set
            Me("Albaran") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Vendedor As String
        Get
            Return Me("Vendedor")
        End Get
        Set
            Me("Vendedor") = Value
        End Set
    End Property

    ''' <summary>
    ''' SortIndex carries neither attribute, so it is the only property a property browser shows and
    ''' lets the user edit.
    ''' </summary>
    Public Property SortIndex As Integer
        Get
            Return Me("SortIndex")
        End Get
        Set
            Me("SortIndex") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Articulo As String
        Get
            Return Me("Articulo")
        End Get
        Set
            Me("Articulo") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Descripcion As String
        Get
            Return Me("Descripcion")
        End Get
        Set
            Me("Descripcion") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property UndMedida As String
        Get
            Return Me("UndMedida")
        End Get
        Set
            Me("UndMedida") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Variante As String
        Get
            Return Me("Variante")
        End Get
        Set
            Me("Variante") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Lote As String
        Get
            Return Me("Lote")
        End Get
        Set
            Me("Lote") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Caducidad As Nullable(Of Date)
        Get
            Return Me("Caducidad")
        End Get
        Set
            Me("Caducidad") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Unidades As Decimal
        Get
            Return Me("Unidades")
        End Get
        Set
            Me("Unidades") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Precio As Decimal
        Get
            Return Me("Precio")
        End Get
        Set
            Me("Precio") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Dto1 As Decimal
        Get
            Return Me("Dto1")
        End Get
        Set
            ' The value is stored before the cascade call, so that call reads the new Dto1
            ' together with the current Dto2 and Dto3; swapping the two lines would pass the old
            ' discount.
            Me("Dto1") = Value
            FENLEREN.Data.Math.Math.CascadeDto(Me.Dto1, Me.Dto2, Me.Dto3)
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Dto2 As Decimal
        Get
            Return Me("Dto2")
        End Get
        Set
            ' Same order as in Dto1: store first, then cascade with all three current discounts.
            Me("Dto2") = Value
            FENLEREN.Data.Math.Math.CascadeDto(Me.Dto1, Me.Dto2, Me.Dto3)
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Dto3 As Decimal
        Get
            Return Me("Dto3")
        End Get
        Set
            ' Same store-then-cascade order, so the new Dto3 is the value passed on.
            Me("Dto3") = Value
            FENLEREN.Data.Math.Math.CascadeDto(Me.Dto1, Me.Dto2, Me.Dto3)
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Bruto As Decimal
        Get
            Return Me("Bruto")
        End Get
        Set
            Me("Bruto") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Coste As Decimal
        Get
            Return Me("Coste")
        End Get
        Set
            Me("Coste") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property CodIVA As String
        Get
            ' CodIVA reads and writes the Iva field, so the property name and the column name
            ' differ and a search for either one must consider both.
            Return Me("IVA")
        End Get
        Set
            Me("IVA") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Importe As Decimal
        Get
            Return Me("Importe")
        End Get
        Set
            Me("Importe") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public Property Neto As Decimal
        Get
            Return Me("Neto")
        End Get
        Set
            Me("Neto") = Value
        End Set
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public ReadOnly Property MrgNeto As Decimal
        Get
            ' There is no setter, so this value only reflects whatever has been loaded into the
            ' row; the same holds for MrgPmp.
            Return Me("MrgNeto")
        End Get
    End Property

    <Browsable(False)>
    <[ReadOnly](True)>
    Public ReadOnly Property MrgPmp As Decimal
        Get
            Return Me("MrgPmp")
        End Get
    End Property

End Class

End Namespace
