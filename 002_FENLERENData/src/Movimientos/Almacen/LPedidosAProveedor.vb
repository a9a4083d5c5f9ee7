' Defines the detail-line table for supplier orders and gives typed access to its columns,
' including the quantities ordered, served and pending and a cancelled flag. The constructor sets
' the schema, the table name and the column layout. Each property reads or writes one column
' through the base class's string indexer. Setting any of the three discounts stores the new value
' and then calls CascadeDto with all three current discounts. Copying a row clears the served
' quantity and the cancelled flag before the base copy handling runs.
Imports FENLEREN.Data.Math

Namespace Movimientos.Almacen

''' <summary>
''' The third argument of the audit attribute matches the TableName set below, so the two must
''' change together.
''' </summary>
<Common.Auditable("Movimiento de Almacén", "Pedidos a Proveedor (Lineas de Detalle)", "LineasPedidosAProveedor")>
Public Class LPedidosAProveedor
    Inherits Common.DataTable

    Public Sub New()
        ' Calls the base constructor before any field is registered, which is the same order VB
        ' would use implicitly.
        MyBase.New()

        ' Ten characters, matching the width of the Pedido foreign-key column.
        MaxIdLenght = 10

        ' Schema comes from the current preferences and is fixed for the lifetime of this
        ' instance.
        Schema = GlobalCompoments.Preferences.CurrentSchema
        TableName = "LineasPedidosAProveedor"

        FieldCollection.AddNumeric("SortIndex")
        ' Pedido links each line to its supplier order through this 10-character foreign key.
        FieldCollection.AddText("Pedido", 10).IsForeignKey = True
        FieldCollection.AddText("Articulo", 50)
        FieldCollection.AddText("Descripcion", 2000)
        FieldCollection.AddText("UndMedida", 2)
        FieldCollection.AddText("Variante", 4, True)
        FieldCollection.AddText("Almacen", 2)
        ' Unidades, Servidas and Pendientes all use the company's DecimalesUnidades scale, so the
        ' three quantities are stored at the same precision.
        FieldCollection.AddNumeric("Unidades", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
        FieldCollection.AddNumeric("Servidas", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
        ' Pendientes is marked read-only at the field level, and the class gives it only a getter.
        FieldCollection.AddNumeric("Pendientes", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades).ReadOnly = True
        FieldCollection.AddBoolean("Cancelado")
        ' Precio follows the company's DecimalesCompra. Neto, Importe and Porte are fixed at 2
        ' decimals here, while the purchase-return lines keep 5 for Neto and Porte.
        FieldCollection.AddNumeric("Precio", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesCompra)
        FieldCollection.AddNumeric("Dto1", 2)
        FieldCollection.AddNumeric("Dto2", 2)
        FieldCollection.AddNumeric("Dto3", 2)
        FieldCollection.AddNumeric("Neto", 2)
        FieldCollection.AddNumeric("Importe", 2)
        FieldCollection.AddNumeric("Porte", 2)
        FieldCollection.AddText("Iva", 2)

    End Sub

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property SortIndex As Integer
        Get
            Return Me("SortIndex")
        End Get
        Set(ByVal value As Integer)
            Me("SortIndex") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Pedido As String
        Get
            Return Me("Pedido")
        End Get
        Set(ByVal value As String)
            Me("Pedido") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Articulo As String
        Get
            Return Me("Articulo")
        End Get
        Set(ByVal value As String)
            Me("Articulo") = value
        End Set
    End Property

    ''' <summary>
    ''' Almacen has no Browsable or ReadOnly attribute, unlike the other properties, so property
    ''' grids show it and let users edit it.
    ''' </summary>
    Public Property Almacen As String
        Get
            Return Me("Almacen")
        End Get
        Set(ByVal value As String)
            Me("Almacen") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Descripcion As String
        Get
            Return Me("Descripcion")
        End Get
        Set(ByVal value As String)
            Me("Descripcion") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Servidas As Decimal
        Get
            Return Me("Servidas")
        End Get
        Set(ByVal value As Decimal)
            Me("Servidas") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Unidades As Decimal
        Get
            Return Me("Unidades")
        End Get
        Set(ByVal value As Decimal)
            Me("Unidades") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Precio As Decimal
        Get
            Return Me("Precio")
        End Get
        Set(ByVal value As Decimal)
            Me("Precio") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Dto1 As Decimal
        Get
            Return Me("Dto1")
        End Get
        Set(ByVal value As Decimal)
            ' The new value is written before CascadeDto runs, so the call receives the new Dto1
            ' together with the stored Dto2 and Dto3. Reversing these two lines would pass the old
            ' Dto1.
            Me("Dto1") = value
            CascadeDto(Dto1, Dto2, Dto3)
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Dto2 As Decimal
        Get
            Return Me("Dto2")
        End Get
        Set(ByVal value As Decimal)
            ' Follows the same store-then-cascade order as Dto1, so CascadeDto sees the new Dto2.
            Me("Dto2") = value
            CascadeDto(Dto1, Dto2, Dto3)
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Dto3 As Decimal
        Get
            Return Me("Dto3")
        End Get
        Set(ByVal value As Decimal)
            ' Follows the same store-then-cascade order, so CascadeDto sees the new Dto3.
            Me("Dto3") = value
            CascadeDto(Dto1, Dto2, Dto3)
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Neto As Decimal
        Get
            Return Me("Neto")
        End Get
        Set(ByVal value As Decimal)
            Me("Neto") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Importe As Decimal
        Get
            Return Me("Importe")
        End Get
        Set(ByVal value As Decimal)
            Me("Importe") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Porte As Decimal
        Get
            Return Me("Porte")
        End Get
        Set(ByVal value As Decimal)
            Me("Porte") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property IVA As String
        Get
            Return Me("IVA")
        End Get
        Set(ByVal value As String)
            Me("IVA") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property UndMedida As String
        Get
            Return Me("UndMedida")
        End Get
        Set(ByVal value As String)
            Me("UndMedida") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Variante As String
        Get
            Return Me("Variante")
        End Get
        Set(ByVal value As String)
            Me("Variante") = value
        End Set
    End Property

    ''' <summary>
    ''' Has no setter because the column is registered read-only. The stored value is converted
    ''' implicitly to String when returned.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public ReadOnly Property Pendientes As String
        Get
            Return Me("Pendientes")
        End Get
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Cancelado As Boolean
        Get
            Return Me("Cancelado")
        End Get
        Set(ByVal value As Boolean)
            Me("Cancelado") = value
        End Set
    End Property

    ''' <summary>
    ''' A copied line starts as not served and not cancelled. Servidas is set to 0 and Cancelado to
    ''' False before the base copy handling runs, so that handling already sees the reset values.
    ''' Unidades, Precio and the discounts are not changed here.
    ''' </summary>
    Protected Overrides Sub OnCopyRow(e As Pribeza.Data.DbCancelEventArgs)

        Servidas = 0
        Cancelado = False

        ' The base call comes last so that the resets above are in place when the copy completes.
        MyBase.OnCopyRow(e)

    End Sub
End Class

End Namespace
