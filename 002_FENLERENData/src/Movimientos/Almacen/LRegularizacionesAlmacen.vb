' Describes one line of a warehouse regularization. The constructor registers each column of
' LineasRegularizacionesAlmacen with its length or decimal places, and the typed properties read
' and write those columns by name through the base DataTable indexer. Each line points to its
' header through Regularizacion, whose 6-character length matches the 6-character ID set in
' RegularizacionesAlmacen. Diferencia and Importe are not read from their columns; they are worked
' out from StockReal, StockOrd and Precio each time they are read, so they always follow the
' current values of those three properties.
Imports Pribeza.Data
Imports Pribeza.Validations
Imports System.ComponentModel
Imports GlobalCompoments

Namespace Movimientos.Almacen


    <FENLEREN.Data.Common.Auditable("Movimiento de Almacén", "Detalle de Regularización de Almacén", "LineasRegularizacionesAlmacen")>Public Class LRegularizacionesAlmacen
        Inherits FENLEREN.Data.Common.DataTable

        Public Sub New()
            ' Line IDs may be up to 10 characters, longer than the 6 allowed for the header they
            ' belong to.
            MaxIdLenght = 10
            ' The schema is read from the current preferences once, when the object is built.
            Schema = Preferences.CurrentSchema
            TableName = "LineasRegularizacionesAlmacen"
            With FieldCollection
                ' This column must keep the same length as the header ID (MaxIdLenght 6 in
                ' RegularizacionesAlmacen) so every header ID fits here.
                .AddText("Regularizacion", 6).IsForeignKey = True
                .AddNumeric("SortIndex")
                .AddText("Articulo", 50)
                .AddText("Descripcion", 2000)
                .AddText("Variante", 4, True)
                .AddText("Almacen", 2)
                .AddText("Lote", 25)
                .AddDate("Caducidad", False, True)
                .AddText("Ubicacion", 10)
                .AddText("UndMedida", 2)
                ' Stock quantities use the company's unit decimal places, read when the object is
                ' built, while Precio and Importe are fixed at 6 decimals.
                .AddNumeric("StockOrd", Preferences.CurrentEmpresa.DecimalesUnidades)
                .AddNumeric("StockReal", Preferences.CurrentEmpresa.DecimalesUnidades)
                .AddNumeric("Precio", 6)
                ' Both derived columns are marked read-only, and their properties below compute
                ' the value instead of returning what is stored.
                .AddNumeric("Diferencia", Preferences.CurrentEmpresa.DecimalesUnidades).ReadOnly = True
                .AddNumeric("Importe", 6).ReadOnly = True
            End With
        End Sub

#Region "Campos"

        <Browsable(False), [ReadOnly](True)> Public Property IDRegularizacion As String
            Get
                Return Me("Regularizacion")
            End Get
            Set(value As String)
                Me("Regularizacion") = value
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

        <Browsable(False), [ReadOnly](True)> Public Property Variante As String
            Get
                Return Me("Variante")
            End Get
            Set(value As String)
                Me("Variante") = value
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
        ''' Maps to the Caducidad column under a different name, and is nullable so a line can hold
        ''' no expiry date.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property FechaCaducidad As Date?
            Get
                Return Me("Caducidad")
            End Get
            Set(value As Date?)
                Me("Caducidad") = value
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

        <Browsable(False), [ReadOnly](True)> Public Property UndMedida As String
            Get
                Return Me("UndMedida")
            End Get
            Set(value As String)
                Me("UndMedida") = value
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
        <Browsable(False), [ReadOnly](True)> Public Property StockOrd As Decimal
            Get
                Return Me("StockOrd")
            End Get
            Set(value As Decimal)
                Me("StockOrd") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property StockReal As Decimal
            Get
                Return Me("StockReal")
            End Get
            Set(value As Decimal)
                Me("StockReal") = value
            End Set
        End Property

        ''' <summary>
        ''' Computed as StockReal minus StockOrd, so it is negative when StockReal is lower:
        ''' StockOrd 10 and StockReal 7 give -3.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public ReadOnly Property Diferencia As Decimal
            Get
                Return StockReal - StockOrd
            End Get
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
        ''' Computed as Diferencia times Precio, so it carries the sign of Diferencia: a difference
        ''' of -3 at a price of 2.5 gives -7.5, and a zero difference gives zero whatever the price.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public ReadOnly Property Importe As Decimal
            Get
                Return Diferencia * Precio
            End Get
        End Property


#End Region

    End Class

End Namespace
