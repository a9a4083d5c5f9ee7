Namespace Movimientos.Ventas

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgHistoricoPresupuestosClienteArticulo
    Inherits Components.BaseDialog

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LstDetalleVentas = New BaseControls.ListView()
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
        'LstDetalleVentas
        '
        Me.LstDetalleVentas.AllowRemove = False
        Me.LstDetalleVentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDvAlbaran, Me.ClDvFecha, Me.ClDvVendedor, Me.ClDvNombreVendedor, Me.ClDvVariante, Me.ClDvUdMedida, Me.ClDvLote, Me.ClDvCaducidad, Me.ClDvUnidades, Me.ClDvPrecio, Me.ClDvDto1, Me.ClDvDto2, Me.ClDvDto3, Me.ClDvImporte, Me.ClDvPNeto, Me.ClDvReferencia})
        Me.LstDetalleVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetalleVentas.FullRowSelect = True
        Me.LstDetalleVentas.HideSelection = False
        Me.LstDetalleVentas.Location = New System.Drawing.Point(0, 0)
        Me.LstDetalleVentas.MultiSelect = False
        Me.LstDetalleVentas.Name = "LstDetalleVentas"
        Me.LstDetalleVentas.Size = New System.Drawing.Size(1092, 420)
        Me.LstDetalleVentas.TabIndex = 4
        Me.LstDetalleVentas.UseCompatibleStateImageBehavior = False
        Me.LstDetalleVentas.View = System.Windows.Forms.View.Details
        Me.LstDetalleVentas.VirtualMode = True
        '
        'ClDvAlbaran
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvAlbaran, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvAlbaran, "String")
        Me.ClDvAlbaran.Text = "Albarán"
        '
        'ClDvFecha
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvFecha, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvFecha, "DateTime")
        Me.ClDvFecha.Text = "Fecha"
        Me.ClDvFecha.Width = 80
        '
        'ClDvVendedor
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvVendedor, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvVendedor, "String")
        Me.ClDvVendedor.Text = "Vendedor"
        '
        'ClDvNombreVendedor
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvNombreVendedor, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvNombreVendedor, "String")
        Me.ClDvNombreVendedor.Text = "Nombre"
        '
        'ClDvVariante
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvVariante, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvVariante, "String")
        Me.ClDvVariante.Text = "Variante"
        '
        'ClDvUdMedida
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvUdMedida, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvUdMedida, "String")
        Me.ClDvUdMedida.Text = "Ud. Medida"
        '
        'ClDvLote
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvLote, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvLote, "String")
        Me.ClDvLote.Text = "Nº Lote / Serie"
        '
        'ClDvCaducidad
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvCaducidad, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvCaducidad, "DateTime")
        Me.ClDvCaducidad.Text = "Caducidad"
        '
        'ClDvUnidades
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvUnidades, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvUnidades, "Decimal")
        Me.ClDvUnidades.Text = "Unidades"
        Me.ClDvUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvPrecio
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvPrecio, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvPrecio, "Decimal")
        Me.ClDvPrecio.Text = "Precio"
        Me.ClDvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvPrecio.Width = 80
        '
        'ClDvDto1
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto1, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto1, "Decimal")
        Me.ClDvDto1.Text = "Dto1"
        Me.ClDvDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvDto2
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto2, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto2, "Decimal")
        Me.ClDvDto2.Text = "Dto2"
        Me.ClDvDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvDto3
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto3, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto3, "Decimal")
        Me.ClDvDto3.Text = "Dto3"
        Me.ClDvDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvImporte
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvImporte, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvImporte, "Decimal")
        Me.ClDvImporte.Text = "Importe"
        Me.ClDvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvImporte.Width = 100
        '
        'ClDvPNeto
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvPNeto, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvPNeto, "Decimal")
        Me.ClDvPNeto.Text = "Precio Neto"
        Me.ClDvPNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvPNeto.Width = 100
        '
        'ClDvReferencia
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvReferencia, "")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvReferencia, "String")
        Me.ClDvReferencia.Text = "Referencia"
        Me.ClDvReferencia.Width = 66
        '
        'DlgHistoricoClienteArticulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1092, 420)
        Me.Controls.Add(Me.LstDetalleVentas)
        Me.Name = "DlgHistoricoClienteArticulo"
        Me.Text = "Histórico Cliente Artículo"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Protected Friend WithEvents LstDetalleVentas As BaseControls.ListView
    Protected Friend WithEvents ClDvAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvVendedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvNombreVendedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvVariante As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvUdMedida As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvLote As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvCaducidad As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvUnidades As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvPrecio As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvDto1 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvDto2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvDto3 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvPNeto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvReferencia As System.Windows.Forms.ColumnHeader

End Class

End Namespace
