Namespace Movimientos.Tesoreria
    ''' <summary>
    ''' What was paid of a payment receipt (RecibosPago) and how: through an accounting entry
    ''' (Ejercicio and Asiento) or through a line of a transfer batch (DetalleTransferencia).
    ''' </summary>
    <Common.Auditable("Movimiento de Tesorería", "Pagos de Recibos (Lineas de Detalle)", "DetallePagos")>
    Public Class DetallePagos
        Inherits Common.DataTable

        ''' <summary>
        ''' Columns of a receipt payment line. Recibo is the foreign key to the receipt, and Importe
        ''' is the amount paid, with two decimals. Ejercicio and Asiento point to an accounting
        ''' entry, and DetalleTransferencia holds the 10-character ID of a transfer line. All three
        ''' are declared with the trailing True.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 10
            MyBase.TableName = "DetallePagos"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

            MyBase.FieldCollection.AddText("Recibo", 10).IsForeignKey = True
            MyBase.FieldCollection.AddNumeric("Importe", 2)
            MyBase.FieldCollection.AddNumeric("Ejercicio", True)
            MyBase.FieldCollection.AddText("Asiento", 6, True)
            MyBase.FieldCollection.AddText("DetalleTransferencia", 10, True)
        End Sub

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Recibo As String
            Get
                Return Me.Item("Recibo")
            End Get
            Set(ByVal value As String)
                Me.Item("Recibo") = value
            End Set
        End Property

        ''' <summary>
        ''' Importe is a plain Decimal, unlike Ejercicio, which is Short? to match its nullable
        ''' column.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Importe As Decimal
            Get
                Return Me.Item("Importe")
            End Get
            Set(ByVal value As Decimal)
                Me.Item("Importe") = value
            End Set
        End Property

        ''' <summary>
        ''' Short? so a line without an accounting entry can hold Nothing; check HasValue before
        ''' using it together with Asiento.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Ejercicio As Short?
            Get
                Return Me.Item("Ejercicio")
            End Get
            Set(ByVal value As Short?)
                Me.Item("Ejercicio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Asiento As String
            Get
                Return Me.Item("Asiento")
            End Get
            Set(ByVal value As String)
                Me.Item("Asiento") = value
            End Set
        End Property

        ''' <summary>
        ''' Holds an ID of DetalleTransferencias, whose IDs are also 10 characters long.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property DetalleTransferencia As String
            Get
                Return Me.Item("DetalleTransferencia")
            End Get
            Set(ByVal value As String)
                Me.Item("DetalleTransferencia") = value
            End Set
        End Property

    End Class
End Namespace
