Namespace Movimientos.Tesoreria
    ''' <summary>
    ''' The receipts of a collection remittance (Remesas), one line per receipt and amount.
    ''' </summary>
    <Common.Auditable("Movimiento de Tesorería", "Gestión de Remesas (Lineas de Detalle)", "DetalleRemesas")>
    Public Class DetalleRemesas
        Inherits Common.DataTable

        ''' <summary>
        ''' Columns of a remittance line. Remesa, 8 characters wide, is the foreign key to the
        ''' remittance. SortIndex orders the lines within it, Recibo names the receipt, and Importe
        ''' is the amount, with two decimals.
        ''' </summary>
        Public Sub New()
            MyBase.MaxIdLenght = 10
            MyBase.TableName = "DetalleRemesas"
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

            MyBase.FieldCollection.AddText("Remesa", 8).IsForeignKey = True
            MyBase.FieldCollection.AddNumeric("SortIndex")
            MyBase.FieldCollection.AddText("Recibo", 10)
            MyBase.FieldCollection.AddNumeric("Importe", 2)
        End Sub

        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property Remesa As String
            Get
                Return Me.Item("Remesa")
            End Get
            Set(ByVal value As String)
                Me.Item("Remesa") = value
            End Set
        End Property

        ''' <summary>
        ''' Gives the order of the lines within one remittance. Nothing here keeps the values
        ''' unique, so two lines may share an index.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
        Public Property SortIndex As Integer
            Get
                Return Me.Item("SortIndex")
            End Get
            Set(ByVal value As Integer)
                Me.Item("SortIndex") = value
            End Set
        End Property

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
        ''' The amount of this receipt inside the remittance, two decimals. It is kept as a plain
        ''' Decimal, not a nullable one.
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

    End Class
End Namespace
