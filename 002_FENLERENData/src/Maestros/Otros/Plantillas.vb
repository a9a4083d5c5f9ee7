Imports FENLEREN.Data.Common

Namespace Maestros.Otros
''' <summary>
''' Print templates of the current company: a name, the document type they print (TipoPlantillas),
''' the Crystal Reports file itself (Content), and, for templates installed from the vendor's
''' catalogue, its path there (ExternalID) and revision (DocVersion).
''' </summary>
<Auditable("Otros Maestros", "Plantillas de impresión", "Plantillas")>
Public Class Plantillas
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        MyBase.New()
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.MaxIdLenght = 3
        Me.TableName = "Plantillas"
        Me.FieldCollection.AddText("Nombre", 100)
        Me.FieldCollection.AddNumeric("Tipo")
        Me.FieldCollection.AddBinary("Content").Nullable = True
        Me.FieldCollection.AddNumeric("DocVersion")
        Me.FieldCollection.AddText("ExternalID", 50, True)
    End Sub

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property Nombre() As String
        Get
            Return CStr(Me("Nombre"))
        End Get
        Set(ByVal value As String)
            Me("Nombre") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property Tipo() As TipoPlantillas
        Get
            Return CType(CInt(Me("Tipo")), TipoPlantillas)
        End Get
        Set(ByVal value As TipoPlantillas)
            Me("Tipo") = CInt(value)
        End Set
    End Property

    ''' <summary>
    ''' The .rpt file's bytes; Nothing when the row has none.
    ''' </summary>
    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property Content() As Byte()
        Get
            If Me("Content") Is Nothing OrElse IsDBNull(Me("Content")) Then Return Nothing
            Return CType(Me("Content"), Byte())
        End Get
        Set(ByVal value As Byte())
            Me("Content") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property DocVersion() As Integer
        Get
            Return CInt(Me("DocVersion"))
        End Get
        Set(ByVal value As Integer)
            Me("DocVersion") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> <ComponentModel.[ReadOnly](True)> Public Property ExternalID() As String
        Get
            If Me("ExternalID") Is Nothing OrElse IsDBNull(Me("ExternalID")) Then Return String.Empty
            Return CStr(Me("ExternalID"))
        End Get
        Set(ByVal value As String)
            Me("ExternalID") = If(String.IsNullOrEmpty(value), Nothing, value)
        End Set
    End Property

    ''' <summary>
    ''' Name of the template's document type, as the template list shows it.
    ''' </summary>
    <ComponentModel.Browsable(False)> Public ReadOnly Property NombreTipoPlantilla() As String
        Get
            Return NombreTipo(Tipo)
        End Get
    End Property

    Public Shared Function NombreTipo(ByVal Tipo As TipoPlantillas) As String
        Select Case Tipo
            Case TipoPlantillas.Ticket : Return "Ticket"
            Case TipoPlantillas.Vale : Return "Vale"
            Case TipoPlantillas.Reserva : Return "Reserva"
            Case TipoPlantillas.PresupuestoDeVenta : Return "Presupuesto de venta"
            Case TipoPlantillas.PedidoDeCliente : Return "Pedido de cliente"
            Case TipoPlantillas.AlbaranDeVenta : Return "Albarán de venta"
            Case TipoPlantillas.FacturaDeVenta : Return "Factura de venta"
            Case TipoPlantillas.PresupuestoDeCompra : Return "Presupuesto de compra"
            Case TipoPlantillas.PedidoAProveedor : Return "Pedido a proveedor"
            Case TipoPlantillas.AlbaranDeCompra : Return "Albarán de compra"
            Case TipoPlantillas.DevolucionDeCompra : Return "Devolución de compra"
            Case TipoPlantillas.TicketA4 : Return "Ticket A4"
            Case TipoPlantillas.TicketRegalo : Return "Ticket regalo"
            Case TipoPlantillas.MovimientoDeAlmacen : Return "Movimiento de almacén"
            Case TipoPlantillas.TraspasoDeAlmacen : Return "Traspaso de almacén"
            Case TipoPlantillas.Remesa : Return "Remesa"
            Case TipoPlantillas.ReciboCobro : Return "Recibo de cobro"
            Case TipoPlantillas.Transferencia : Return "Transferencia"
            Case TipoPlantillas.OrdenProduccion : Return "Orden de producción"
            Case TipoPlantillas.RegularizacionAlmacen : Return "Regularización de almacén"
            Case TipoPlantillas.CierreCaja : Return "Cierre de caja"
            Case TipoPlantillas.CierreCajaA4 : Return "Cierre de caja A4"
            Case TipoPlantillas.EtiquetaArticulo : Return "Etiqueta de artículo"
            Case TipoPlantillas.EtiquetaEnvio : Return "Etiqueta de envío"
            Case TipoPlantillas.Carta347 : Return "Carta modelo 347"
        End Select
        Return Tipo.ToString
    End Function

    ''' <summary>
    ''' Fills the list with every template: ID, name, type and revision (subitems 0 to 3), each item
    ''' keyed (Name) by its catalogue path so the vendor catalogue can find it. The template files
    ''' are not read. False when the query fails; the list is then left as it was.
    ''' </summary>
    Public Function LoadData(ByVal Lista As System.Windows.Forms.ListView) As Boolean
        Using DR As System.Data.Common.DbDataReader = ICONN.ExecuteRead(String.Format("SELECT ID, Nombre, Tipo, DocVersion, ExternalID FROM {0}.Plantillas ORDER BY ID", Schema))
            If DR Is Nothing Then Return False
            Lista.BeginUpdate()
            Lista.Items.Clear()
            While DR.Read
                Dim Item As New System.Windows.Forms.ListViewItem(DR("ID").ToString.Trim)
                Item.Name = If(IsDBNull(DR("ExternalID")), String.Empty, DR("ExternalID").ToString)
                Item.SubItems.Add(DR("Nombre").ToString)
                Item.SubItems.Add(NombreTipo(CType(CInt(DR("Tipo")), TipoPlantillas)))
                Item.SubItems.Add(CInt(DR("DocVersion")).ToString)
                Lista.Items.Add(Item)
            End While
            Lista.AutoResizeColumns(System.Windows.Forms.ColumnHeaderAutoResizeStyle.ColumnContent)
            Lista.AutoResizeColumns(System.Windows.Forms.ColumnHeaderAutoResizeStyle.HeaderSize)
            Lista.EndUpdate()
        End Using
        Return True
    End Function

End Class
End Namespace
