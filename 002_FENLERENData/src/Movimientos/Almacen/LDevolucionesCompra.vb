' Defines the detail-line table for purchase returns and gives typed access to its columns. The
' constructor sets the schema, the table name and the column layout. Each property then reads or
' writes one column through the base class's string indexer, so a property's key must name a
' registered column. The Devolucion column is flagged as a foreign key, which ties each line to
' its return. The number of decimals for units and prices is read from the active company when an
' instance is built, so it follows whichever company is current at that moment.
Namespace Movimientos.Almacen

''' <summary>
''' The third argument of the audit attribute matches the TableName set in the constructor, so
''' renaming the table means changing both.
''' </summary>
<Common.Auditable("Movimiento de Almacén", "Devoluciones de Compra (Lineas de Detalle)", "LineasDevolucionesCompra")>
Public Class LDevolucionesCompra
    Inherits Common.DataTable

    Public Sub New()

        ' Ten characters, the same width as the Devolucion foreign-key column registered below.
        MaxIdLenght = 10

        ' Schema and table name are set once, during construction. An instance keeps this schema
        ' even if the current preference changes afterwards.
        Schema = GlobalCompoments.Preferences.CurrentSchema
        TableName = "LineasDevolucionesCompra"

        ' Devolucion is the link to the return this line belongs to. It is flagged as a foreign
        ' key and is 10 characters wide, in line with MaxIdLenght.
        FieldCollection.AddText("Devolucion", 10).IsForeignKey = True
        FieldCollection.AddNumeric("SortIndex")
        FieldCollection.AddText("Articulo", 50)
        FieldCollection.AddText("Descripcion", 2000)
        FieldCollection.AddText("Almacen", 2)
        ' Unidades takes DecimalesUnidades and Precio takes DecimalesCompra from the active
        ' company. Dto1 to Dto3 and Importe are fixed at 2 decimals, while Neto and Porte keep 5.
        ' For example, a company with 3 unit decimals stores 1.2345 units at that scale, not at 2.
        FieldCollection.AddNumeric("Unidades", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
        FieldCollection.AddNumeric("Precio", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesCompra)
        FieldCollection.AddNumeric("Dto1", 2)
        FieldCollection.AddNumeric("Dto2", 2)
        FieldCollection.AddNumeric("Dto3", 2)
        FieldCollection.AddNumeric("Importe", 2)
        FieldCollection.AddNumeric("Neto", 5)
        FieldCollection.AddNumeric("Porte", 5)
        FieldCollection.AddText("Iva", 2)
        FieldCollection.AddText("UndMedida", 2)
        FieldCollection.AddText("Variante", 4, True)
        FieldCollection.AddText("Ubicacion", 10)
        FieldCollection.AddText("Lote", 25)
        FieldCollection.AddDate("Caducidad", False, True)

    End Sub

    ''' <summary>
    ''' Each property here has Browsable(False) and ReadOnly(True). These attributes only hide the
    ''' property from designers and property grids and mark it read-only there; code can still
    ''' assign it through the setter.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property SortIndex As Integer
        Get
            ' The indexer returns the stored value, and VB converts it implicitly to the
            ' property's Integer type.
            Return Me("SortIndex")
        End Get
        Set(ByVal value As Integer)
            Me("SortIndex") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Devolucion As String
        Get
            Return Me("Devolucion")
        End Get
        Set(ByVal value As String)
            ' Setting the parent key here moves the line to another return, since Devolucion is
            ' the registered foreign key.
            Me("Devolucion") = value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Almacen As String
        Get
            Return Me("Almacen")
        End Get
        Set(ByVal value As String)
            Me("Almacen") = value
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
    Public Property Unidades As Decimal
        Get
            ' Values are stored at the company's DecimalesUnidades scale, which was fixed when
            ' this instance was constructed.
            Return Me("Unidades")
        End Get
        Set(ByVal value As Decimal)
            Me("Unidades") = value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Precio As Decimal
        Get
            ' Precio is stored at the DecimalesCompra scale, taken from the active company during
            ' construction.
            Return Me("Precio")
        End Get
        Set(ByVal value As Decimal)
            Me("Precio") = value
        End Set
    End Property
    ''' <summary>
    ''' The discount setters only store the value. Unlike the supplier-order lines, they do not
    ''' recompute anything from the three discounts.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Dto1 As Decimal
        Get
            Return Me("Dto1")
        End Get
        Set(ByVal value As Decimal)
            Me("Dto1") = value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Dto2 As Decimal
        Get
            Return Me("Dto2")
        End Get
        Set(ByVal value As Decimal)
            Me("Dto2") = value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Dto3 As Decimal
        Get
            Return Me("Dto3")
        End Get
        Set(ByVal value As Decimal)
            Me("Dto3") = value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Neto As Decimal
        Get
            ' Neto is registered with 5 decimals, more than Importe's 2, so it can hold a finer
            ' value than the line amount.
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
            ' Porte also keeps 5 decimals in this table.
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
    Public Property Lote As String
        Get
            Return Me("Lote")
        End Get
        Set(ByVal value As String)
            Me("Lote") = value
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
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Ubicacion As String
        Get
            Return Me("Ubicacion")
        End Get
        Set(ByVal value As String)
            Me("Ubicacion") = value
        End Set
    End Property
    ''' <summary>
    ''' The type is nullable so that a line can exist without an expiry date.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Caducidad As Nullable(Of Date)
        Get
            Return Me("Caducidad")
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me("Caducidad") = value
        End Set
    End Property
End Class

End Namespace
