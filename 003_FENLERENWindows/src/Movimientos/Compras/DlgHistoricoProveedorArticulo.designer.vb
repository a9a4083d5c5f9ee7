Namespace Movimientos.Compras
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgHistoricoProveedorArticulo
    Inherits FENLEREN.Windows.Components.BaseDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LstDetalleCompras = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDvAlbaran = New System.Windows.Forms.ColumnHeader()
        Me.ClDvFecha = New System.Windows.Forms.ColumnHeader()
        Me.ClDvVendedor = New System.Windows.Forms.ColumnHeader()
        Me.ClDvNombreVendedor = New System.Windows.Forms.ColumnHeader()
        Me.ClDvVariante = New System.Windows.Forms.ColumnHeader()
        Me.ClDvUdMedida = New System.Windows.Forms.ColumnHeader()
        Me.ClDvLote = New System.Windows.Forms.ColumnHeader()
        Me.ClDvCaducidad = New System.Windows.Forms.ColumnHeader()
        Me.ClDvUnidades = New System.Windows.Forms.ColumnHeader()
        Me.ClDvPrecio = New System.Windows.Forms.ColumnHeader()
        Me.ClDvDto1 = New System.Windows.Forms.ColumnHeader()
        Me.ClDvDto2 = New System.Windows.Forms.ColumnHeader()
        Me.ClDvDto3 = New System.Windows.Forms.ColumnHeader()
        Me.ClDvImporte = New System.Windows.Forms.ColumnHeader()
        Me.ClDvPNeto = New System.Windows.Forms.ColumnHeader()
        Me.ClDvReferencia = New System.Windows.Forms.ColumnHeader()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LstDetalleCompras
        '
        Me.LstDetalleCompras.AllowRemove = False
        Me.LstDetalleCompras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDvAlbaran, Me.ClDvFecha, Me.ClDvVendedor, Me.ClDvNombreVendedor, Me.ClDvVariante, Me.ClDvUdMedida, Me.ClDvLote, Me.ClDvCaducidad, Me.ClDvUnidades, Me.ClDvPrecio, Me.ClDvDto1, Me.ClDvDto2, Me.ClDvDto3, Me.ClDvImporte, Me.ClDvPNeto, Me.ClDvReferencia})
        Me.LstDetalleCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetalleCompras.FullRowSelect = True
        Me.LstDetalleCompras.HideSelection = False
        Me.LstDetalleCompras.Location = New System.Drawing.Point(0, 0)
        Me.LstDetalleCompras.MultiSelect = False
        Me.LstDetalleCompras.Name = "LstDetalleCompras"
        Me.LstDetalleCompras.Size = New System.Drawing.Size(1092, 420)
        Me.LstDetalleCompras.TabIndex = 4
        Me.LstDetalleCompras.UseCompatibleStateImageBehavior = False
        Me.LstDetalleCompras.View = System.Windows.Forms.View.Details
        Me.LstDetalleCompras.VirtualMode = True
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvAlbaran, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvAlbaran, "String")
        Me.ClDvAlbaran.Text = "Albarán"
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvFecha, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvFecha, "DateTime")
        Me.ClDvFecha.Text = "Fecha"
        Me.ClDvFecha.Width = 80
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvVendedor, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvVendedor, "String")
        Me.ClDvVendedor.Text = "Vendedor"
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvNombreVendedor, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvNombreVendedor, "String")
        Me.ClDvNombreVendedor.Text = "Nombre"
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvVariante, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvVariante, "String")
        Me.ClDvVariante.Text = "Variante"
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvUdMedida, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvUdMedida, "String")
        Me.ClDvUdMedida.Text = "Ud. Medida"
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvLote, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvLote, "String")
        Me.ClDvLote.Text = "Nº Lote / Serie"
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvCaducidad, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvCaducidad, "DateTime")
        Me.ClDvCaducidad.Text = "Caducidad"
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvUnidades, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvUnidades, "Decimal")
        Me.ClDvUnidades.Text = "Unidades"
        Me.ClDvUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvPrecio, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvPrecio, "Decimal")
        Me.ClDvPrecio.Text = "Precio"
        Me.ClDvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvPrecio.Width = 80
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvDto1, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvDto1, "Decimal")
        Me.ClDvDto1.Text = "Dto1"
        Me.ClDvDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvDto2, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvDto2, "Decimal")
        Me.ClDvDto2.Text = "Dto2"
        Me.ClDvDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvDto3, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvDto3, "Decimal")
        Me.ClDvDto3.Text = "Dto3"
        Me.ClDvDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvImporte, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvImporte, "Decimal")
        Me.ClDvImporte.Text = "Importe"
        Me.ClDvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvImporte.Width = 100
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvPNeto, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvPNeto, "Decimal")
        Me.ClDvPNeto.Text = "Precio Neto"
        Me.ClDvPNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvPNeto.Width = 100
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvReferencia, "")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvReferencia, "String")
        Me.ClDvReferencia.Text = "Referencia"
        '
        'DlgHistoricoProveedorArticulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1092, 420)
        Me.Controls.Add(Me.LstDetalleCompras)
        Me.Name = "DlgHistoricoProveedorArticulo"
        Me.Text = "Histórico Proveedor Artículo"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LstDetalleCompras As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClDvAlbaran As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvVendedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvNombreVendedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvVariante As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvUdMedida As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvLote As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvCaducidad As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvUnidades As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvPrecio As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvDto1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvDto2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvDto3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvPNeto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDvReferencia As System.Windows.Forms.ColumnHeader
End Class
End Namespace
