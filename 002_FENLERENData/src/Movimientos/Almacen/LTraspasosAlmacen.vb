' Describes one line of a transfer between warehouses. The constructor registers the columns of
' LineasTraspasosAlmacen, and each column is exposed as a typed property that reads and writes it
' by name through the base DataTable indexer. Each line carries its own origin and destination
' warehouse and location and links to its TraspasosAlmacen header through Movimiento. Importe is
' stored as a plain value rather than derived. The table name and the Movimiento column are also
' passed by name to the stock query in TraspasosAlmacen.CheckStock, so renaming either here needs
' the same change there.
Imports Pribeza.Validations
Imports Pribeza.Data
Imports System.ComponentModel
Imports GlobalCompoments

Namespace Movimientos.Almacen

    <FENLEREN.Data.Common.Auditable("Movimiento de Almacén", "Detalle de traspasos entre almacenes", "LineasTraspasosAlmacen")>Public Class LTraspasosAlmacen
        Inherits FENLEREN.Data.Common.DataTable


        Public Sub New()
            ' Line IDs allow 10 characters, the same as the TraspasosAlmacen header.
            MaxIdLenght = 10
            Schema = Preferences.CurrentSchema
            TableName = "LineasTraspasosAlmacen"
            With FieldCollection
                ' Links the line to its header, and its 10-character length matches the header's
                ' MaxIdLenght of 10 so every transfer ID fits.
                .AddText("Movimiento", 10).IsForeignKey = True
                .AddNumeric("SortIndex")
                .AddText("Articulo", 50)
                .AddText("Descripcion", 2000)
                .AddText("UndMedida", 2)
                .AddText("Variante", 4, True)
                .AddText("AlmacenOrigen", 2)
                .AddText("AlmacenDestino", 2)
                .AddText("Lote", 25)
                .AddDate("Caducidad", False, True)
                .AddText("UbicacionOrigen", 10)
                .AddText("UbicacionDestino", 10)
                ' Units use the company's unit decimal places and Precio its sales decimal places,
                ' both read when the object is built, while Importe is fixed at 2 decimals.
                .AddNumeric("Unidades", Preferences.CurrentEmpresa.DecimalesUnidades)
                .AddNumeric("Precio", Preferences.CurrentEmpresa.DecimalesVenta)
                .AddNumeric("Importe", 2)
                'No es un dato que se inserte a la hora de mover almacén
                'lo cogeremos en caso de traspasos cuya operación sea importar existencias
                .AddNumeric("Coste", 6)
            End With
        End Sub

#Region "Campos"
        ''' <summary>
        ''' Maps to the Movimiento column, the link to the header, under a different name.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property IDTraspaso As String
            Get
                Return Me("Movimiento")
            End Get
            Set(value As String)
                Me("Movimiento") = value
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
        ''' <summary>
        ''' Maps to the Caducidad column, and is nullable so a line can hold no expiry date.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property FechaCaducidad As Date?
            Get
                Return Me("Caducidad")
            End Get
            Set(value As Date?)
                Me("Caducidad") = value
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

        ''' <summary>
        ''' Origin and destination warehouses are kept on each line as 2-character codes, the same
        ''' length as the header's warehouse columns.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property AlmacenOrigen As String
            Get
                Return Me("AlmacenOrigen")
            End Get
            Set(value As String)
                Me("AlmacenOrigen") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property AlmacenDestino As String
            Get
                Return Me("AlmacenDestino")
            End Get
            Set(value As String)
                Me("AlmacenDestino") = value
            End Set
        End Property
        ''' <summary>
        ''' Unlike the regularization line, Importe here is stored and settable, and nothing in this
        ''' class keeps it equal to Unidades times Precio.
        ''' </summary>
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

        <Browsable(False), [ReadOnly](True)> Public Property Descripcion As String
            Get
                Return Me("Descripcion")
            End Get
            Set(value As String)
                Me("Descripcion") = value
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
        ''' <summary>
        ''' Locations are held separately for each side of the move, with 10 characters each.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property UbicacionOrigen As String
            Get
                Return Me("UbicacionOrigen")
            End Get
            Set(value As String)
                Me("UbicacionOrigen") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property UbicacionDestino As String
            Get
                Return Me("UbicacionDestino")
            End Get
            Set(value As String)
                Me("UbicacionDestino") = value
            End Set
        End Property

        ''' <summary>
        ''' Quantity moved, stored with the company's unit decimal places set in the constructor.
        ''' </summary>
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

        ''' <summary>
        ''' Stored with 6 decimals, more than the 2 used for Importe.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property Coste As Decimal
            Get
                Return Me("Coste")
            End Get
            Set(value As Decimal)
                Me("Coste") = value
            End Set
        End Property

#End Region

    End Class

End Namespace
