' Describes the lines of a reservation as a table. The constructor registers the columns with
' their lengths and decimal places, and the typed properties read and write those columns on the
' current row through the string indexer. Each line points to its reservation through the Reserva
' key and can also hold a Ticket code. Column order is set by the order of registration in the
' constructor, not by the order in which the properties are declared.
Imports System.ComponentModel
Imports FENLEREN.Data.Common
Imports GlobalCompoments
Namespace Movimientos.Almacen
<Auditable("TPV", "lineas de reservas", "LineasReservas")>
Public Class LReservas
    Inherits DataTable
    Public Sub New()
        MaxIdLenght = 10
        TableName = "LineasReservas"
        ' The schema is taken from the current preferences once, when the table is built.
        Schema = Preferences.CurrentSchema
        ' Reserva is an 8-character text key marked as a foreign key, linking the line to its
        ' reservation header.
        Dim fld As Pribeza.Data.DbField = FieldCollection.AddText("Reserva", 8)
        fld.IsForeignKey = True
        FieldCollection.AddNumeric("SortIndex")
        FieldCollection.AddText("Articulo", 50)
        FieldCollection.AddText("Almacen", 2)
        FieldCollection.AddText("Descripcion", 2000)
        FieldCollection.AddText("IVA", 2)
        ' Units and price take their decimal places from the current company's settings, read at
        ' construction; Precio uses the sales precision, as the parking-ticket lines do.
        FieldCollection.AddNumeric("Unidades", Preferences.CurrentEmpresa.DecimalesUnidades)
        FieldCollection.AddNumeric("Precio", Preferences.CurrentEmpresa.DecimalesVenta)
        FieldCollection.AddNumeric("Dto", 2)
        ' Importe, Neto and TipoIVA are fixed at 2 decimals; TipoIVA is numeric and separate from
        ' the 2-character IVA text column.
        FieldCollection.AddNumeric("Importe", 2)
        FieldCollection.AddNumeric("Neto", 2)
        FieldCollection.AddNumeric("TipoIVA", 2)
        FieldCollection.AddText("UndMedida", False)
        FieldCollection.AddText("Variante", 4, True)
        ' Ticket and Variante receive the extra True argument, and Ticket has the same 8-character
        ' length as the Ticket key of the parking-ticket lines.
        FieldCollection.AddText("Ticket", 8, True)
    End Sub
    ''' <summary>
    ''' Each property below is hidden from property grids and marked read-only for designers only;
    ''' assignments from code still write the current row.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property SortIndex As Integer
        Get
            Return Me("SortIndex")
        End Get
        Set(value As Integer)
            Me("SortIndex") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Reserva As String
        Get
            Return Me("Reserva")
        End Get
        Set(value As String)
            Me("Reserva") = value
        End Set
    End Property
    ''' <summary>
    ''' The stored value reaches the caller through an implicit conversion to Decimal.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property TipoIVA As Decimal
        Get
            Return Me("TipoIVA")
        End Get
        Set(value As Decimal)
            Me("TipoIVA") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Neto As Decimal
        Get
            Return Me("Neto")
        End Get
        Set(value As Decimal)
            Me("Neto") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Importe As Decimal
        Get
            Return Me("Importe")
        End Get
        Set(value As Decimal)
            Me("Importe") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Articulo As String
        Get
            Return Me("Articulo")
        End Get
        Set(value As String)
            Me("Articulo") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Almacen As String
        Get
            Return Me("Almacen")
        End Get
        Set(value As String)
            Me("Almacen") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Descripcion As String
        Get
            Return Me("Descripcion")
        End Get
        Set(value As String)
            Me("Descripcion") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property IVA As String
        Get
            Return Me("IVA")
        End Get
        Set(value As String)
            Me("IVA") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Unidades As Decimal
        Get
            Return Me("Unidades")
        End Get
        Set(value As Decimal)
            Me("Unidades") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Precio As Decimal
        Get
            Return Me("Precio")
        End Get
        Set(value As Decimal)
            Me("Precio") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Dto As Decimal
        Get
            Return Me("Dto")
        End Get
        Set(value As Decimal)
            Me("Dto") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Variante As String
        Get
            Return Me("Variante")
        End Get
        Set(value As String)
            Me("Variante") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property UndMedida As String
        Get
            Return Me("UndMedida")
        End Get
        Set(value As String)
            Me("UndMedida") = value
        End Set
    End Property
    ''' <summary>
    ''' Ticket is the last column registered and is read and written like every other text column.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property Ticket As String
        Get
            Return Me("Ticket")
        End Get
        Set(value As String)
            Me("Ticket") = value
        End Set
    End Property
End Class
End Namespace
