Namespace Movimientos.Compras
Partial Public Class FrmPasaPedidoCompra

#Region "Clases"
    ''' <summary>
    ''' One row per group of orders in the summary list, as in FrmPasaPedidoVenta but without the
    ''' advance column: subitems 1 amount, 2 general discount, 3 prompt-payment discount, 4 rappel,
    ''' 5 tax base, 6 taxes (the columns of LstPreview).
    ''' </summary>
    Protected Class ListItem
        Inherits ListViewItem

        ''' <summary>
        ''' The seven strings become Text and six subitems, with every amount starting at "0.00".
        ''' Name holds the group key, and Text starts empty and later holds the order list.
        ''' </summary>
        Sub New(ByVal Name As String)
            MyBase.New({"", "0.00", "0.00", "0.00", "0.00", "0.00", "0.00"})
            Me.Name = Name
        End Sub

        Public Sub AppendPedido(ByVal Pedido As String)
            ' An order already in the list is skipped. Orders are joined with ", ", so appending
            ' "P1", then "P2", then "P1" again gives the Text "P1, P2".
            If Array.IndexOf(Me.Pedidos, Pedido) < 0 Then
                Me.Text += If(Me.Text = String.Empty, "", ", ") + Pedido
            End If
        End Sub

        Public ReadOnly Property Pedidos As String()
            Get
                ' The text is split on the same ", " separator that AppendPedido writes. An empty
                ' Text gives one empty element.
                Return Me.Text.Split(New String() {", "}, StringSplitOptions.None)
            End Get
        End Property

        Public Property Importe As Decimal
            Get
                ' The subitem text written by the setter is converted back to a Decimal with the
                ' current culture.
                Return CType(Me.SubItems(1).Text, Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' The value is formatted with two decimals, a leading zero, digit grouping and a
                ' minus sign rather than parentheses. For example, 1234.5 becomes "1,234.50" under
                ' an English culture.
                Me.SubItems(1).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property DtoGen As Decimal
            Get
                Return CType(Me.SubItems(2).Text, Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.SubItems(2).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property DtoPp As Decimal
            Get
                Return CType(Me.SubItems(3).Text, Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.SubItems(3).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property Rappel As Decimal
            Get
                Return CType(Me.SubItems(4).Text, Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.SubItems(4).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property BaseImponible As Decimal
            Get
                Return CType(Me.SubItems(5).Text, Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.SubItems(5).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property Impuestos As Decimal
            Get
                Return CType(Me.SubItems(6).Text, Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' The taxes column uses the same two-decimal format as the other five amount
                ' columns.
                Me.SubItems(6).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property
    End Class
#End Region

End Class
End Namespace
