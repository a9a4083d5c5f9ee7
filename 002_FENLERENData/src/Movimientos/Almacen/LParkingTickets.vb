' Describes the lines of a parked ticket as a table. The constructor registers each column with
' its type, length and decimal places. The typed properties read and write those columns on the
' current row through the table's string indexer. GetLineasParkingTicket loads every stored line
' of one ticket into a table the caller supplies. Each property name matches its column name
' exactly.
Imports System.ComponentModel
Imports FENLEREN.Data.Common
Imports GlobalCompoments
Namespace Movimientos.Almacen
<Auditable("TPV", "lineas de parking de Tickets", "LineasParkingTickets")>
Public Class LParkingTickets
    Inherits DataTable

    Public Sub New()
        MaxIdLenght = 10
        TableName = "LineasParkingTickets"
        ' The schema is read once here from the current preferences, and GetLineasParkingTicket
        ' prefixes its query with it, so an instance keeps the schema that was current when it was
        ' built.
        Schema = Preferences.CurrentSchema
        ' Ticket is an 8-character text key marked as a foreign key, tying each line to its parent
        ' ticket; it is also the column that GetLineasParkingTicket filters on.
        Dim fld As Pribeza.Data.DbField = FieldCollection.AddText("Ticket", 8)
        fld.IsForeignKey = True
        FieldCollection.AddNumeric("SortIndex")
        FieldCollection.AddText("Articulo", 50)
        FieldCollection.AddText("Descripcion", 2000)
        ' The decimal places for quantity and price come from the current company settings, read
        ' once at construction; Dto is fixed at 2.
        FieldCollection.AddNumeric("Cantidad", Preferences.CurrentEmpresa.DecimalesUnidades)
        FieldCollection.AddNumeric("Precio", Preferences.CurrentEmpresa.DecimalesVenta)
        FieldCollection.AddNumeric("Dto", 2)
        FieldCollection.AddText("IVA", 2)
        FieldCollection.AddText("UndMedida", 2)
        FieldCollection.AddText("Variante", 4, True)
        FieldCollection.AddText("Almacen", 2)
        FieldCollection.AddText("Ubicacion", 10)
        FieldCollection.AddText("Lote", 25)
        FieldCollection.AddDate("Caducidad", False)
    End Sub
    ''' <summary>
    ''' Browsable(False) and ReadOnly(True) only hide these properties from property grids and
    ''' designers; code can still assign them, and each accessor works on the table's current row.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)> Public Property Ticket As String
        Get
            Return Me("Ticket")
        End Get
        Set(value As String)
            Me("Ticket") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)> Public Property SortIndex As Integer
        Get
            Return Me("SortIndex")
        End Get
        Set(value As Integer)
            Me("SortIndex") = value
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
    <Browsable(False), [ReadOnly](True)> Public Property Cantidad As Decimal
        Get
            Return Me("Cantidad")
        End Get
        Set(value As Decimal)
            Me("Cantidad") = value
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

    <Browsable(False), [ReadOnly](True)> Public Property UndMedida As String
        Get
            Return Me("UndMedida")
        End Get
        Set(value As String)
            Me("UndMedida") = value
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
    <Browsable(False), [ReadOnly](True)> Public Property Almacen As String
        Get
            Return Me("Almacen")
        End Get
        Set(value As String)
            Me("Almacen") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Ubicacion As String
        Get
            Return Me("Ubicacion")
        End Get
        Set(value As String)
            Me("Ubicacion") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Lote As String
        Get
            Return Me("Lote")
        End Get
        Set(value As String)
            Me("Lote") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)> Public Property Caducidad As Date
        Get
            Return Me("Caducidad")
        End Get
        Set(value As Date)
            Me("Caducidad") = value
        End Set
    End Property
    ''' <summary>
    ''' Loads into DT, through DataTable.Load, every row whose TICKET equals ID; if DT has a primary
    ''' key, rows with matching keys are merged rather than appended. The result is always True, so
    ''' a failure shows only as an exception from the query.
    ''' </summary>
    Public Function GetLineasParkingTicket(ByRef DT As System.Data.DataTable, ID As String) As Boolean
        ' A Nothing ID becomes an empty string, and single quotes are doubled so they stay inside
        ' the literal: ID A'1 gives WHERE TICKET = 'A''1'.
        Dim SQL As String = String.Format("SELECT * From {0}.LineasParkingTickets WHERE TICKET = '{1}'", Schema, If(ID, String.Empty).Replace("'", "''"))
        DT.Load(ICONN.ExecuteRead(SQL))
        Return True
    End Function

End Class
End Namespace
