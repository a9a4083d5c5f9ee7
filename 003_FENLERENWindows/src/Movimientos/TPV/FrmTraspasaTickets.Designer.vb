Imports System.ComponentModel
Imports FENLEREN.Data.Common
Imports Pribeza.Data

Namespace Movimientos.TPV
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTraspasaTickets
    Inherits FENLEREN.Windows.Components.BaseDialog

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTraspasaTickets))
      Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
      Me.CmdSearchTickets = New System.Windows.Forms.ToolStripButton()
      Me.TsContabilizar = New System.Windows.Forms.ToolStripDropDownButton()
      Me.TsResumido = New System.Windows.Forms.ToolStripMenuItem()
      Me.TsDetallado = New System.Windows.Forms.ToolStripMenuItem()
      Me.TsCheckAll = New System.Windows.Forms.ToolStripButton()
      Me.LstTickets = New FENLEREN.Windows.BaseControls.ListView()
      Me.ClNumero = New System.Windows.Forms.ColumnHeader()
      Me.ClFecha = New System.Windows.Forms.ColumnHeader()
      Me.ClCliente = New System.Windows.Forms.ColumnHeader()
      Me.ClNombreCliente = New System.Windows.Forms.ColumnHeader()
      Me.ClNIF = New System.Windows.Forms.ColumnHeader()
      Me.ClAlmacen = New System.Windows.Forms.ColumnHeader()
      Me.ClNombreAlmacén = New System.Windows.Forms.ColumnHeader()
      Me.ClImporte = New System.Windows.Forms.ColumnHeader()
      Me.ClCierre = New System.Windows.Forms.ColumnHeader()
      Me.TCajas = New FENLEREN.Data.Maestros.Tesoreria.Cajas()
      Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
      CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.ToolStrip1.SuspendLayout()
      Me.SuspendLayout()
      '
      'ToolStrip1
      '
      Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
      Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
      Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdSearchTickets, Me.TsContabilizar, Me.TsCheckAll})
      Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
      Me.ToolStrip1.Name = "ToolStrip1"
      Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
      Me.ToolStrip1.Size = New System.Drawing.Size(817, 31)
      Me.ToolStrip1.TabIndex = 0
      Me.ToolStrip1.Text = "ToolStrip1"
      '
      'CmdSearchTickets
      '
      Me.CmdSearchTickets.Image = My.Resources.Resources.Magnify
      Me.CmdSearchTickets.ImageTransparentColor = System.Drawing.Color.Magenta
      Me.CmdSearchTickets.Name = "CmdSearchTickets"
      Me.CmdSearchTickets.Size = New System.Drawing.Size(109, 28)
      Me.CmdSearchTickets.Text = "Buscar Tickets"
      Me.CmdSearchTickets.ToolTipText = "Buscar Tickets (F3)"
      '
      'TsContabilizar
      '
      Me.TsContabilizar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
      Me.TsContabilizar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsResumido, Me.TsDetallado})
      Me.TsContabilizar.Image = My.Resources.Resources.Contabilizar
      Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
      Me.TsContabilizar.Name = "TsContabilizar"
      Me.TsContabilizar.Size = New System.Drawing.Size(146, 28)
      Me.TsContabilizar.Text = "Contabilizar Tickets"
      Me.TsContabilizar.ToolTipText = "Realiza el proceso de contabilización de tickets:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  - Resumido agrupa los Tickets en un" & _
    "a factura resumida por fecha" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  - Detallado genera un registro de factura por cada Ticket."
      '
      'TsResumido
      '
      Me.TsResumido.Name = "TsResumido"
      Me.TsResumido.ShortcutKeys = System.Windows.Forms.Keys.F5
      Me.TsResumido.Size = New System.Drawing.Size(295, 22)
      Me.TsResumido.Text = "Resumido (Asiento por día)"
      '
      'TsDetallado
      '
      Me.TsDetallado.Name = "TsDetallado"
      Me.TsDetallado.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
      Me.TsDetallado.Size = New System.Drawing.Size(295, 22)
      Me.TsDetallado.Text = "Detallado (Asiento por Ticket)"
      '
      'TsCheckAll
      '
      Me.TsCheckAll.Image = My.Resources.Resources.CheckBoxes
      Me.TsCheckAll.ImageTransparentColor = System.Drawing.Color.Magenta
      Me.TsCheckAll.Name = "TsCheckAll"
      Me.TsCheckAll.Size = New System.Drawing.Size(101, 28)
      Me.TsCheckAll.Text = "Marcar Todo"
      Me.TsCheckAll.ToolTipText = "Marca (o desmarca) todos los tickets contenidos en la lista."
      '
      'LstTickets
      '
      Me.LstTickets.AllowRemove = False
      Me.LstTickets.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.LstTickets.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClNumero, Me.ClFecha, Me.ClCliente, Me.ClNombreCliente, Me.ClNIF, Me.ClAlmacen, Me.ClNombreAlmacén, Me.ClImporte, Me.ClCierre})
      Me.LstTickets.FullRowSelect = True
      Me.LstTickets.HideSelection = False
      Me.LstTickets.Location = New System.Drawing.Point(12, 34)
      Me.LstTickets.Name = "LstTickets"
      Me.LstTickets.Size = New System.Drawing.Size(793, 399)
      Me.LstTickets.TabIndex = 1
      Me.LstTickets.UseCompatibleStateImageBehavior = False
      Me.LstTickets.View = System.Windows.Forms.View.Details
      Me.LstTickets.VirtualCheckBoxes = True
      Me.LstTickets.VirtualMode = True
      '
      'ClNumero
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClNumero, "Número de Ticket")
      Me.LstTickets.SetSortDataType(Me.ClNumero, "String")
      Me.ClNumero.Text = "Nº Ticket"
      '
      'ClFecha
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClFecha, "Fecha de emisión")
      Me.LstTickets.SetSortDataType(Me.ClFecha, "DateTime")
      Me.ClFecha.Text = "Fecha"
      '
      'ClCliente
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClCliente, "Código de cliente")
      Me.LstTickets.SetSortDataType(Me.ClCliente, "String")
      Me.ClCliente.Text = "Cliente"
      '
      'ClNombreCliente
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClNombreCliente, "Nombre del cliente")
      Me.LstTickets.SetSortDataType(Me.ClNombreCliente, "String")
      Me.ClNombreCliente.Text = "Nombre Fiscal"
      Me.ClNombreCliente.Width = 130
      '
      'ClNIF
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClNIF, "NIF/DNI del cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OJO: El NIF/DNI del cliente determina s" & _
    "i el ticket se agrupa o no, puesto que no se pueden agrupar tickets de clientes d" & _
    "istintos.")
      Me.LstTickets.SetSortDataType(Me.ClNIF, "String")
      Me.ClNIF.Text = "NIF/DNI"
      '
      'ClAlmacen
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClAlmacen, "Código del almacén del Ticket")
      Me.LstTickets.SetSortDataType(Me.ClAlmacen, "String")
      Me.ClAlmacen.Text = "Almacén"
      '
      'ClNombreAlmacén
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClNombreAlmacén, "Nombre del Almacén donde se emitió el ticket")
      Me.LstTickets.SetSortDataType(Me.ClNombreAlmacén, "String")
      Me.ClNombreAlmacén.Text = "Descripción"
      Me.ClNombreAlmacén.Width = 107
      '
      'ClImporte
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClImporte, "Importe del Ticket")
      Me.LstTickets.SetSortDataType(Me.ClImporte, "Decimal")
      Me.ClImporte.Text = "Importe Líquido"
      Me.ClImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      Me.ClImporte.Width = 100
      '
      'ClCierre
      '
      Me.LstTickets.SetHeaderToolTip(Me.ClCierre, "Número del cierre de caja al que pertenece el Ticket." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si el campo " & _
    "está en blanco, el ticket no pertenece a ningún cierre de caja.")
      Me.LstTickets.SetSortDataType(Me.ClCierre, "String")
      Me.ClCierre.Text = "Nº Cierre"
      '
      'TCajas
      '
      Me.TCajas.MaxIdLenght = CType(2, Byte)
      Me.TCajas.QuickMaxRegisters = CType(30, Short)
      Me.TCajas.TableName = "Cajas"
      '
      'TAlmacenes
      '
      Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
      Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
      Me.TAlmacenes.TableName = "Almacenes"
      '
      'FrmTraspasaTickets
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(817, 445)
      Me.Controls.Add(Me.LstTickets)
      Me.Controls.Add(Me.ToolStrip1)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MaximizeBox = True
      Me.MinimizeBox = True
      Me.Name = "FrmTraspasaTickets"
      Me.Text = "Traspasar Tickets a contabilidad"
      CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ToolStrip1.ResumeLayout(False)
      Me.ToolStrip1.PerformLayout()
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents CmdSearchTickets As System.Windows.Forms.ToolStripButton
    Friend WithEvents LstTickets As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClNumero As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombreCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNIF As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClAlmacen As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombreAlmacén As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClCierre As System.Windows.Forms.ColumnHeader
    Friend WithEvents TCajas As Data.Maestros.Tesoreria.Cajas
    Friend WithEvents TAlmacenes As Data.Maestros.Articulos.Almacenes
    Friend WithEvents TsCheckAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsResumido As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsDetallado As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
