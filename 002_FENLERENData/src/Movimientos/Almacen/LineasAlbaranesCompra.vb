' Describes the detail lines of purchase delivery notes as a table. The constructor registers the
' columns, and the typed properties map to them on the current row. OnCopyRow clears the
' purchase-order link when a line is copied. Unlike the ticket and reservation lines, prices use
' the company's purchase precision, and each line carries three discounts, a carriage amount, and
' optional order, lot, location and expiry data. Some properties are named differently from their
' columns, so a rename must keep the strings in the accessors in step with the constructor.
Imports System.ComponentModel
Imports Pribeza.Data
Imports FENLEREN.Data.Common
Imports GlobalCompoments
Namespace Movimientos.Almacen
<Auditable("Movimiento de Almacén", "Albaranes de Compra (Lineas de Detalle)", "LineasAlbaranesCompra")>
Public Class LineasAlbaranesCompra
    Inherits Common.DataTable
    Public Sub New()
        MaxIdLenght = 10
        ' The schema comes from the current preferences once, at construction.
        Schema = Preferences.CurrentSchema
        TableName = "LineasAlbaranesCompra"
        ' Albaran is a 10-character text key marked as a foreign key to the delivery note it
        ' belongs to.
        Dim Fld As DbField = FieldCollection.AddText("Albaran", 10)
        Fld.IsForeignKey = True
        FieldCollection.AddNumeric("SortIndex")
        FieldCollection.AddText("Articulo", 50)
        FieldCollection.AddText("Descripcion", 2000)
        FieldCollection.AddText("Almacen", 2)
        FieldCollection.AddNumeric("Unidades", Preferences.CurrentEmpresa.DecimalesUnidades)
        ' Precio uses the purchase decimals of the current company, not the sales decimals used by
        ' the ticket and reservation lines.
        FieldCollection.AddNumeric("Precio", Preferences.CurrentEmpresa.DecimalesCompra)
        ' There are three separate discount columns, each kept at 2 decimals.
        FieldCollection.AddNumeric("Dto1", 2)
        FieldCollection.AddNumeric("Dto2", 2)
        FieldCollection.AddNumeric("Dto3", 2)
        FieldCollection.AddNumeric("Importe", 2)
        ' Neto and Porte keep 5 decimals, so they hold finer values than Importe, which keeps 2.
        FieldCollection.AddNumeric("Neto", 5)
        FieldCollection.AddNumeric("Porte", 5)
        FieldCollection.AddText("Iva", 2)
        ' NumPedido and LinPedido both receive the extra True argument, and OnCopyRow blanks both
        ' when a line is copied.
        FieldCollection.AddText("NumPedido", 10, True)
        FieldCollection.AddText("LinPedido", 10, True)
        FieldCollection.AddText("UndMedida", 2)
        FieldCollection.AddText("Variante", 4, True)
        FieldCollection.AddText("Ubicacion", 10)
        FieldCollection.AddText("Lote", 25)
        ' Caducidad gets an extra True argument that the parking-ticket lines do not pass, and its
        ' property below is Nullable(Of Date), so a caller can leave the expiry unset.
        FieldCollection.AddDate("Caducidad", False, True)
    End Sub
    ''' <summary>
    ''' NumeroPedido and LineaPedido expose the NumPedido and LinPedido columns under longer names.
    ''' </summary>
    <[ReadOnly](True), Browsable(False)> Public Property NumeroPedido As String
        Get
            Return Me("NumPedido")
        End Get
        Set(value As String)
            Me("NumPedido") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property SortIndex As Integer
        Get
            Return Me("SortIndex")
        End Get
        Set(value As Integer)
            Me("SortIndex") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property LineaPedido As String
        Get
            Return Me("LinPedido")
        End Get
        Set(value As String)
            Me("LinPedido") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Albaran As String
        Get
            Return Me("Albaran")
        End Get
        Set(value As String)
            Me("Albaran") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Almacen As String
        Get
            Return Me("Almacen")
        End Get
        Set(value As String)
            Me("Almacen") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Articulo As String
        Get
            Return Me("Articulo")
        End Get
        Set(value As String)
            Me("Articulo") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Descripcion As String
        Get
            Return Me("Descripcion")
        End Get
        Set(value As String)
            Me("Descripcion") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Unidades As Decimal
        Get
            Return Me("Unidades")
        End Get
        Set(value As Decimal)
            Me("Unidades") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Precio As Decimal
        Get
            Return Me("Precio")
        End Get
        Set(value As Decimal)
            Me("Precio") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Dto1 As Decimal
        Get
            Return Me("Dto1")
        End Get
        Set(value As Decimal)
            Me("Dto1") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Dto2 As Decimal
        Get
            Return Me("Dto2")
        End Get
        Set(value As Decimal)
            Me("Dto2") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Dto3 As Decimal
        Get
            Return Me("Dto3")
        End Get
        Set(value As Decimal)
            Me("Dto3") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Neto As Decimal
        Get
            Return Me("Neto")
        End Get
        Set(value As Decimal)
            Me("Neto") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Importe As Decimal
        Get
            Return Me("Importe")
        End Get
        Set(value As Decimal)
            Me("Importe") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Porte As Decimal
        Get
            Return Me("Porte")
        End Get
        Set(value As Decimal)
            Me("Porte") = value
        End Set
    End Property
    ''' <summary>
    ''' CodIVA exposes the VAT code column, which the constructor registers as Iva.
    ''' </summary>
    <[ReadOnly](True), Browsable(False)> Public Property CodIVA As String
        Get
            Return Me("IVA")
        End Get
        Set(value As String)
            Me("IVA") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Lote As String
        Get
            Return Me("Lote")
        End Get
        Set(value As String)
            Me("Lote") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property UndMedida As String
        Get
            Return Me("UndMedida")
        End Get
        Set(value As String)
            Me("UndMedida") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Variante As String
        Get
            Return Me("Variante")
        End Get
        Set(value As String)
            Me("Variante") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)> Public Property Ubicacion As String
        Get
            Return Me("Ubicacion")
        End Get
        Set(value As String)
            Me("Ubicacion") = value
        End Set
    End Property
    ''' <summary>
    ''' Typed as Nullable(Of Date), so callers can assign Nothing for a line that has no expiry
    ''' date.
    ''' </summary>
    <[ReadOnly](True), Browsable(False)> Public Property Caducidad As Nullable(Of Date)
        Get
            Return Me("Caducidad")
        End Get
        Set(value As Nullable(Of Date))
            Me("Caducidad") = value
        End Set
    End Property
    ''' <summary>
    ''' Runs when a row is copied. The order number and order line of the current row are set to
    ''' empty strings before the base handling runs, so that row no longer refers to a
    ''' purchase-order line. The base call still receives e, so a cancellation made through it keeps
    ''' its effect.
    ''' </summary>
    Protected Overrides Sub OnCopyRow(e As DbCancelEventArgs)
        NumeroPedido = String.Empty
        LineaPedido = String.Empty
        MyBase.OnCopyRow(e)
    End Sub
End Class
End Namespace
