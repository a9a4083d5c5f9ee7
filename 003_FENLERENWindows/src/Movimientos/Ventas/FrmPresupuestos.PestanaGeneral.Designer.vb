Namespace Movimientos.Ventas

    Partial Public Class FrmPresupuestos
        Inherits FENLEREN.Windows.Components.BaseWindow

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart3()
            Dim MappingObj1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim MappingObj2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim MappingObj3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim MappingObj4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim MappingObj5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Me.LblClienteNombre.AutoSize = True
            Me.LblClienteNombre.BackColor = System.Drawing.SystemColors.Control
            Me.LblClienteNombre.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblClienteNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblClienteNombre.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblClienteNombre.Location = New System.Drawing.Point(107, 3)
            Me.LblClienteNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblClienteNombre.Name = "LblClienteNombre"
            Me.LblClienteNombre.Size = New System.Drawing.Size(295, 15)
            Me.LblClienteNombre.TabIndex = 3
            Me.LblClienteNombre.Text = "Nombre Fiscal"
            Me.LblClienteNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblTelfCliente
            '
            Me.LblTelfCliente.AutoSize = True
            Me.LblTelfCliente.BackColor = System.Drawing.SystemColors.Control
            Me.LblTelfCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTelfCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTelfCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTelfCliente.Location = New System.Drawing.Point(408, 3)
            Me.LblTelfCliente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTelfCliente.Name = "LblTelfCliente"
            Me.LblTelfCliente.Size = New System.Drawing.Size(157, 15)
            Me.LblTelfCliente.TabIndex = 5
            Me.LblTelfCliente.Text = "Teléfono"
            Me.LblTelfCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTelfCliente
            '
            Me.TxtTelfCliente.BackColor = System.Drawing.Color.Empty
            Me.TxtTelfCliente.DataBaseField = "ClTelfs"
            Me.TxtTelfCliente.DataBaseValue = ""
            Me.TxtTelfCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTelfCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtTelfCliente.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtTelfCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTelfCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTelfCliente.Location = New System.Drawing.Point(408, 21)
            Me.TxtTelfCliente.MaxLength = 25
            Me.TxtTelfCliente.Name = "TxtTelfCliente"
            Me.TxtTelfCliente.ReadOnly = True
            Me.TxtTelfCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
            MappingObj1.FieldName = "Nombre"
            MappingObj1.RelatedControl = Nothing
            Me.TxtTelfCliente.RelatedFields.Add(MappingObj1)
            Me.TxtTelfCliente.RelatedForm = Nothing
            Me.TxtTelfCliente.RelatedTable = Nothing
            Me.TxtTelfCliente.Size = New System.Drawing.Size(157, 20)
            Me.TxtTelfCliente.TabIndex = 6
            Me.TxtTelfCliente.TabStop = False
            '
            'Row03
            '
            Me.Row03.ColumnCount = 4
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
            Me.Row03.Controls.Add(Me.LblDelegacion, 0, 0)
            Me.Row03.Controls.Add(Me.TxtDelegacion, 0, 1)
            Me.Row03.Controls.Add(Me.CmdBuscaDelegacion, 1, 1)
            Me.Row03.Controls.Add(Me.LblNombreDelegacion, 2, 0)
            Me.Row03.Controls.Add(Me.TxtNombreDelegacion, 2, 1)
            Me.Row03.Controls.Add(Me.LblTelfDelegacion, 3, 0)
            Me.Row03.Controls.Add(Me.TxtTelfDelegacion, 3, 1)
            Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row03.Location = New System.Drawing.Point(3, 88)
            Me.Row03.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row03.Name = "Row03"
            Me.Row03.RowCount = 2
            Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row03.Size = New System.Drawing.Size(568, 44)
            Me.Row03.TabIndex = 2
            '
            'LblDelegacion
            '
            Me.LblDelegacion.AutoSize = True
            Me.LblDelegacion.BackColor = System.Drawing.SystemColors.Control
            Me.LblDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblDelegacion.Location = New System.Drawing.Point(3, 3)
            Me.LblDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblDelegacion.Name = "LblDelegacion"
            Me.LblDelegacion.Size = New System.Drawing.Size(74, 15)
            Me.LblDelegacion.TabIndex = 0
            Me.LblDelegacion.Text = "Delegación"
            Me.LblDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtDelegacion
            '
            Me.TxtDelegacion.AutoFill = True
            Me.TxtDelegacion.BackColor = System.Drawing.Color.Empty
            Me.TxtDelegacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtDelegacion.DataBaseField = "Delegacion"
            Me.TxtDelegacion.DataBaseValue = ""
            Me.TxtDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtDelegacion.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtDelegacion.Location = New System.Drawing.Point(3, 21)
            Me.TxtDelegacion.MaxLength = 4
            Me.TxtDelegacion.Name = "TxtDelegacion"
            Me.TxtDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
            MappingObj2.FieldName = "Nombre"
            MappingObj2.RelatedControl = Me.TxtNombreDelegacion
            MappingObj3.FieldName = "Tlf"
            MappingObj3.RelatedControl = Me.TxtTelfDelegacion
            Me.TxtDelegacion.RelatedFields.Add(MappingObj2)
            Me.TxtDelegacion.RelatedFields.Add(MappingObj3)
            Me.TxtDelegacion.RelatedForm = Nothing
            Me.TxtDelegacion.RelatedTable = Me.TDelegaciones
            Me.TxtDelegacion.Size = New System.Drawing.Size(74, 20)
            Me.TxtDelegacion.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtDelegacion, "Código de la Delegación")
            '
            'TDelegaciones
            '
            Me.TDelegaciones.MaxIdLenght = CType(4, Byte)
            Me.TDelegaciones.QuickMaxRegisters = CType(30, Short)
            Me.TDelegaciones.TableName = "Delegaciones"
            '
            'CmdBuscaDelegacion
            '
            Me.CmdBuscaDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdBuscaDelegacion.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdBuscaDelegacion.Location = New System.Drawing.Point(81, 21)
            Me.CmdBuscaDelegacion.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdBuscaDelegacion.Name = "CmdBuscaDelegacion"
            Me.CmdBuscaDelegacion.Size = New System.Drawing.Size(21, 20)
            Me.CmdBuscaDelegacion.TabIndex = 2
            Me.CmdBuscaDelegacion.TextBox = Me.TxtDelegacion
            Me.MainToolTip.SetToolTip(Me.CmdBuscaDelegacion, "Seleccione el Código de Delegación")
            '
            'LblNombreDelegacion
            '
            Me.LblNombreDelegacion.AutoSize = True
            Me.LblNombreDelegacion.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreDelegacion.Location = New System.Drawing.Point(107, 3)
            Me.LblNombreDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblNombreDelegacion.Name = "LblNombreDelegacion"
            Me.LblNombreDelegacion.Size = New System.Drawing.Size(295, 15)
            Me.LblNombreDelegacion.TabIndex = 3
            Me.LblNombreDelegacion.Text = "Descripción"
            Me.LblNombreDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblTelfDelegacion
            '
            Me.LblTelfDelegacion.AutoSize = True
            Me.LblTelfDelegacion.BackColor = System.Drawing.SystemColors.Control
            Me.LblTelfDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTelfDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTelfDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTelfDelegacion.Location = New System.Drawing.Point(408, 3)
            Me.LblTelfDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTelfDelegacion.Name = "LblTelfDelegacion"
            Me.LblTelfDelegacion.Size = New System.Drawing.Size(157, 15)
            Me.LblTelfDelegacion.TabIndex = 5
            Me.LblTelfDelegacion.Text = "Teléfono"
            Me.LblTelfDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Row04
            '
            Me.Row04.ColumnCount = 4
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row04.Controls.Add(Me.LblVendedor, 0, 0)
            Me.Row04.Controls.Add(Me.TxtVendedor, 0, 1)
            Me.Row04.Controls.Add(Me.CmdBuscaVendedor, 1, 1)
            Me.Row04.Controls.Add(Me.LblNombreVendedor, 2, 0)
            Me.Row04.Controls.Add(Me.TxtNombreVendedor, 2, 1)
            Me.Row04.Controls.Add(Me.LblPeriodo, 3, 0)
            Me.Row04.Controls.Add(Me.CmbPeriodo, 3, 1)
            Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row04.Location = New System.Drawing.Point(3, 132)
            Me.Row04.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row04.Name = "Row04"
            Me.Row04.RowCount = 2
            Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row04.Size = New System.Drawing.Size(568, 50)
            Me.Row04.TabIndex = 3
            '
            'LblVendedor
            '
            Me.LblVendedor.AutoSize = True
            Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
            Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVendedor.Location = New System.Drawing.Point(3, 3)
            Me.LblVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVendedor.Name = "LblVendedor"
            Me.LblVendedor.Size = New System.Drawing.Size(74, 15)
            Me.LblVendedor.TabIndex = 0
            Me.LblVendedor.Text = "Vendedor"
            Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtVendedor
            '
            Me.TxtVendedor.AutoFill = True
            Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
            Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtVendedor.DataBaseField = "Vendedor"
            Me.TxtVendedor.DataBaseValue = ""
            Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtVendedor.IsRequired = True
            Me.TxtVendedor.Location = New System.Drawing.Point(3, 21)
            Me.TxtVendedor.MaxLength = 3
            Me.TxtVendedor.Name = "TxtVendedor"
            Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
            MappingObj4.FieldName = "Nombre"
            MappingObj4.RelatedControl = Me.TxtNombreVendedor
            Me.TxtVendedor.RelatedFields.Add(MappingObj4)
            Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
            Me.TxtVendedor.RelatedTable = Me.TVendedores
            Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
            Me.TxtVendedor.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor")
            '
            'TVendedores
            '
            Me.TVendedores.MaxIdLenght = CType(3, Byte)
            Me.TVendedores.QuickMaxRegisters = CType(30, Short)
            Me.TVendedores.TableName = "Vendedores"
            '
            'CmdBuscaVendedor
            '
            Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdBuscaVendedor.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdBuscaVendedor.Location = New System.Drawing.Point(81, 21)
            Me.CmdBuscaVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdBuscaVendedor.MaximumSize = New System.Drawing.Size(0, 21)
            Me.CmdBuscaVendedor.Name = "CmdBuscaVendedor"
            Me.CmdBuscaVendedor.Size = New System.Drawing.Size(21, 21)
            Me.CmdBuscaVendedor.TabIndex = 2
            Me.CmdBuscaVendedor.TextBox = Me.TxtVendedor
            Me.MainToolTip.SetToolTip(Me.CmdBuscaVendedor, "Seleccione el Código de Vendedor")
            '
            'LblNombreVendedor
            '
            Me.LblNombreVendedor.AutoSize = True
            Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreVendedor.Location = New System.Drawing.Point(107, 3)
            Me.LblNombreVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblNombreVendedor.Name = "LblNombreVendedor"
            Me.LblNombreVendedor.Size = New System.Drawing.Size(295, 15)
            Me.LblNombreVendedor.TabIndex = 3
            Me.LblNombreVendedor.Text = "Nombre"
            Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPeriodo
            '
            Me.LblPeriodo.AutoSize = True
            Me.LblPeriodo.BackColor = System.Drawing.SystemColors.Control
            Me.LblPeriodo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPeriodo.Location = New System.Drawing.Point(408, 0)
            Me.LblPeriodo.Name = "LblPeriodo"
            Me.LblPeriodo.Size = New System.Drawing.Size(157, 18)
            Me.LblPeriodo.TabIndex = 5
            Me.LblPeriodo.Text = "Periodo Fact."
            Me.LblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'MoreDataTabControl
            '
            Me.MoreDataTabControl.Alignment = System.Windows.Forms.TabAlignment.Right
            Me.MoreDataTabControl.CausesValidation = False
            Me.MoreDataTabControl.Controls.Add(Me.TbpDatosGenerales)
            Me.MoreDataTabControl.Controls.Add(Me.TbpDatosCliente)
            Me.MoreDataTabControl.Controls.Add(Me.TbpTransporte)
            Me.MoreDataTabControl.Controls.Add(Me.TbpObservaciones)
            Me.MoreDataTabControl.Controls.Add(Me.TbpCosteRiego)
            Me.MoreDataTabControl.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MoreDataTabControl.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
            Me.MoreDataTabControl.ItemSize = New System.Drawing.Size(36, 75)
            Me.MoreDataTabControl.Location = New System.Drawing.Point(574, 0)
            Me.MoreDataTabControl.Margin = New System.Windows.Forms.Padding(0)
            Me.MoreDataTabControl.Multiline = True
            Me.MoreDataTabControl.Name = "MoreDataTabControl"
            Me.MoreDataTabControl.Padding = New System.Drawing.Point(9, 2)
            Me.MoreDataTabControl.SelectedIndex = 0
            Me.MoreDataTabControl.ShowToolTips = True
            Me.MoreDataTabControl.Size = New System.Drawing.Size(574, 186)
            Me.MoreDataTabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
            Me.MoreDataTabControl.TabIndex = 1
            Me.MoreDataTabControl.TabStop = False
            '
            'TbpDatosGenerales
            '
            Me.TbpDatosGenerales.BackColor = System.Drawing.SystemColors.Control
            Me.TbpDatosGenerales.Controls.Add(Me.Row10)
            Me.TbpDatosGenerales.Location = New System.Drawing.Point(4, 4)
            Me.TbpDatosGenerales.Margin = New System.Windows.Forms.Padding(0)
            Me.TbpDatosGenerales.Name = "TbpDatosGenerales"
            Me.TbpDatosGenerales.Size = New System.Drawing.Size(491, 178)
            Me.TbpDatosGenerales.TabIndex = 0
            Me.TbpDatosGenerales.Text = "General"
            '
            'Row10
            '
            Me.Row10.ColumnCount = 1
            Me.Row10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row10.Controls.Add(Me.Row11, 0, 0)
            Me.Row10.Controls.Add(Me.Row12, 0, 1)
            Me.Row10.Controls.Add(Me.Row13, 0, 2)
            Me.Row10.Controls.Add(Me.Row14, 0, 3)
            Me.Row10.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row10.Location = New System.Drawing.Point(0, 0)
            Me.Row10.Margin = New System.Windows.Forms.Padding(0)
            Me.Row10.Name = "Row10"
            Me.Row10.RowCount = 4
            Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
            Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
            Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
            Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row10.Size = New System.Drawing.Size(491, 178)
            Me.Row10.TabIndex = 0
            '
            'Row11
            '
            Me.Row11.ColumnCount = 5
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row11.Controls.Add(Me.LblAlmacen, 0, 0)
            Me.Row11.Controls.Add(Me.TxtAlmacen, 0, 1)
            Me.Row11.Controls.Add(Me.CmdBuscaAlmacen, 1, 1)
            Me.Row11.Controls.Add(Me.LblAlmacenNombre, 2, 0)
            Me.Row11.Controls.Add(Me.TxtAlmacenNombre, 2, 1)
            Me.Row11.Controls.Add(Me.LblPedido, 3, 0)
            Me.Row11.Controls.Add(Me.TxtPedido, 3, 1)
            Me.Row11.Controls.Add(Me.TxtAlbaran, 4, 1)
            Me.Row11.Controls.Add(Me.LblAlbaran, 4, 0)
            Me.Row11.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row11.Location = New System.Drawing.Point(3, 0)
            Me.Row11.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row11.Name = "Row11"
            Me.Row11.RowCount = 2
            Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row11.Size = New System.Drawing.Size(485, 44)
            Me.Row11.TabIndex = 0
            '
            'LblAlmacen
            '
            Me.LblAlmacen.AutoSize = True
            Me.LblAlmacen.BackColor = System.Drawing.SystemColors.Control
            Me.LblAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblAlmacen.Location = New System.Drawing.Point(3, 3)
            Me.LblAlmacen.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblAlmacen.Name = "LblAlmacen"
            Me.LblAlmacen.Size = New System.Drawing.Size(64, 15)
            Me.LblAlmacen.TabIndex = 0
            Me.LblAlmacen.Text = "Almacen"
            Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmdBuscaAlmacen
            '
            Me.CmdBuscaAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdBuscaAlmacen.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdBuscaAlmacen.Location = New System.Drawing.Point(71, 21)
            Me.CmdBuscaAlmacen.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdBuscaAlmacen.Name = "CmdBuscaAlmacen"
            Me.CmdBuscaAlmacen.Size = New System.Drawing.Size(21, 20)
            Me.CmdBuscaAlmacen.TabIndex = 2
            Me.CmdBuscaAlmacen.TextBox = Me.TxtAlmacen
            Me.MainToolTip.SetToolTip(Me.CmdBuscaAlmacen, "Seleccione el Código del Almacén")
            '
            'LblAlmacenNombre
            '
            Me.LblAlmacenNombre.AutoSize = True
            Me.LblAlmacenNombre.BackColor = System.Drawing.SystemColors.Control
            Me.LblAlmacenNombre.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblAlmacenNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblAlmacenNombre.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblAlmacenNombre.Location = New System.Drawing.Point(97, 3)
            Me.LblAlmacenNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblAlmacenNombre.Name = "LblAlmacenNombre"
            Me.LblAlmacenNombre.Size = New System.Drawing.Size(185, 15)
            Me.LblAlmacenNombre.TabIndex = 3
            Me.LblAlmacenNombre.Text = "Descripción"
            Me.LblAlmacenNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPedido
            '
            Me.LblPedido.AutoSize = True
            Me.LblPedido.BackColor = System.Drawing.SystemColors.Control
            Me.LblPedido.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPedido.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPedido.Location = New System.Drawing.Point(288, 0)
            Me.LblPedido.Name = "LblPedido"
            Me.LblPedido.Size = New System.Drawing.Size(94, 18)
            Me.LblPedido.TabIndex = 5
            Me.LblPedido.Text = "Nº Pedido"
            Me.LblPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtPedido
            '
            Me.TxtPedido.BackColor = System.Drawing.Color.Empty
            Me.TxtPedido.DataBaseField = "Pedido"
            Me.TxtPedido.DataBaseValue = ""
            Me.TxtPedido.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtPedido.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtPedido.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtPedido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.TxtPedido.Location = New System.Drawing.Point(288, 21)
            Me.TxtPedido.MaxLength = 10
            Me.TxtPedido.Name = "TxtPedido"
            Me.TxtPedido.ReadOnly = True
            Me.TxtPedido.ReadOnlyBackColor = System.Drawing.Color.LightBlue
            Me.TxtPedido.RelatedForm = Nothing
            Me.TxtPedido.RelatedTable = Nothing
            Me.TxtPedido.Size = New System.Drawing.Size(94, 20)
            Me.TxtPedido.TabIndex = 6
            Me.TxtPedido.TabStop = False
            Me.TxtPedido.ThemeEnabled = False
            Me.MainToolTip.SetToolTip(Me.TxtPedido, "Número de Pedido del Presupuesto")
            '
            'TxtAlbaran
            '
            Me.TxtAlbaran.BackColor = System.Drawing.Color.Empty
            Me.TxtAlbaran.DataBaseField = "Albaran"
            Me.TxtAlbaran.DataBaseValue = ""
            Me.TxtAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtAlbaran.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtAlbaran.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtAlbaran.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.TxtAlbaran.Location = New System.Drawing.Point(388, 21)
            Me.TxtAlbaran.MaxLength = 10
            Me.TxtAlbaran.Name = "TxtAlbaran"
            Me.TxtAlbaran.ReadOnly = True
            Me.TxtAlbaran.ReadOnlyBackColor = System.Drawing.Color.LightBlue
            Me.TxtAlbaran.RelatedForm = Nothing
            Me.TxtAlbaran.RelatedTable = Nothing
            Me.TxtAlbaran.Size = New System.Drawing.Size(94, 20)
            Me.TxtAlbaran.TabIndex = 8
            Me.TxtAlbaran.TabStop = False
            Me.TxtAlbaran.ThemeEnabled = False
            '
            'LblAlbaran
            '
            Me.LblAlbaran.AutoSize = True
            Me.LblAlbaran.BackColor = System.Drawing.SystemColors.Control
            Me.LblAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblAlbaran.Location = New System.Drawing.Point(388, 0)
            Me.LblAlbaran.Name = "LblAlbaran"
            Me.LblAlbaran.Size = New System.Drawing.Size(94, 18)
            Me.LblAlbaran.TabIndex = 7
            Me.LblAlbaran.Text = "Nº Albarán"
            Me.LblAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Row12
            '
            Me.Row12.ColumnCount = 6
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row12.Controls.Add(Me.LblFPago, 0, 0)
            Me.Row12.Controls.Add(Me.TxtFPago, 0, 1)
            Me.Row12.Controls.Add(Me.CmdBuscaFPago, 1, 1)
            Me.Row12.Controls.Add(Me.LblFPagoNombre, 2, 0)
            Me.Row12.Controls.Add(Me.LblVto1, 3, 0)
            Me.Row12.Controls.Add(Me.TxtVto1, 3, 1)
            Me.Row12.Controls.Add(Me.TxtFPagoNombre, 2, 1)
            Me.Row12.Controls.Add(Me.LblVto2, 4, 0)
            Me.Row12.Controls.Add(Me.TxtVto2, 4, 1)
            Me.Row12.Controls.Add(Me.LblVto3, 5, 0)
            Me.Row12.Controls.Add(Me.TxtVto3, 5, 1)
            Me.Row12.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row12.Location = New System.Drawing.Point(3, 44)
            Me.Row12.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row12.Name = "Row12"
            Me.Row12.RowCount = 2
            Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row12.Size = New System.Drawing.Size(485, 44)
            Me.Row12.TabIndex = 1
            '
            'LblFPago
            '
            Me.LblFPago.AutoSize = True
            Me.LblFPago.BackColor = System.Drawing.SystemColors.Control
            Me.LblFPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblFPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblFPago.Location = New System.Drawing.Point(3, 3)
            Me.LblFPago.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblFPago.Name = "LblFPago"
            Me.LblFPago.Size = New System.Drawing.Size(64, 15)
            Me.LblFPago.TabIndex = 0
            Me.LblFPago.Text = "F.Pago"
            Me.LblFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmdBuscaFPago
            '
            Me.CmdBuscaFPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdBuscaFPago.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdBuscaFPago.Location = New System.Drawing.Point(71, 21)
            Me.CmdBuscaFPago.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdBuscaFPago.Name = "CmdBuscaFPago"
            Me.CmdBuscaFPago.Size = New System.Drawing.Size(21, 20)
            Me.CmdBuscaFPago.TabIndex = 2
            Me.CmdBuscaFPago.TextBox = Me.TxtFPago
            Me.MainToolTip.SetToolTip(Me.CmdBuscaFPago, "Seleccione el Código de la Forma de Pago")
            '
            'LblFPagoNombre
            '
            Me.LblFPagoNombre.AutoSize = True
            Me.LblFPagoNombre.BackColor = System.Drawing.SystemColors.Control
            Me.LblFPagoNombre.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblFPagoNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblFPagoNombre.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblFPagoNombre.Location = New System.Drawing.Point(97, 3)
            Me.LblFPagoNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblFPagoNombre.Name = "LblFPagoNombre"
            Me.LblFPagoNombre.Size = New System.Drawing.Size(220, 15)
            Me.LblFPagoNombre.TabIndex = 3
            Me.LblFPagoNombre.Text = "Descripción"
            Me.LblFPagoNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblVto1
            '
            Me.LblVto1.AutoSize = True
            Me.LblVto1.BackColor = System.Drawing.SystemColors.Control
            Me.LblVto1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVto1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVto1.Location = New System.Drawing.Point(323, 3)
            Me.LblVto1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVto1.Name = "LblVto1"
            Me.LblVto1.Size = New System.Drawing.Size(49, 15)
            Me.LblVto1.TabIndex = 5
            Me.LblVto1.Text = "Vto 1"
            Me.LblVto1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblVto2
            '
            Me.LblVto2.AutoSize = True
            Me.LblVto2.BackColor = System.Drawing.SystemColors.Control
            Me.LblVto2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVto2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVto2.Location = New System.Drawing.Point(378, 3)
            Me.LblVto2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVto2.Name = "LblVto2"
            Me.LblVto2.Size = New System.Drawing.Size(49, 15)
            Me.LblVto2.TabIndex = 7
            Me.LblVto2.Text = "Vto 2"
            Me.LblVto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblVto3
            '
            Me.LblVto3.AutoSize = True
            Me.LblVto3.BackColor = System.Drawing.SystemColors.Control
            Me.LblVto3.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVto3.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVto3.Location = New System.Drawing.Point(433, 3)
            Me.LblVto3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVto3.Name = "LblVto3"
            Me.LblVto3.Size = New System.Drawing.Size(49, 15)
            Me.LblVto3.TabIndex = 9
            Me.LblVto3.Text = "Vto 3"
            Me.LblVto3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Row13
            '
            Me.Row13.ColumnCount = 5
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row13.Controls.Add(Me.LblTarifa, 0, 0)
            Me.Row13.Controls.Add(Me.TxtTarifa, 0, 1)
            Me.Row13.Controls.Add(Me.CmdBuscaTarifa, 1, 1)
            Me.Row13.Controls.Add(Me.LblNombreTarifa, 2, 0)
            Me.Row13.Controls.Add(Me.TxtNombreTarifa, 2, 1)
            Me.Row13.Controls.Add(Me.LblDtoGral, 3, 0)
            Me.Row13.Controls.Add(Me.TxtDtoGral, 3, 1)
            Me.Row13.Controls.Add(Me.TxtDtoPp, 4, 1)
            Me.Row13.Controls.Add(Me.LblDtoPp, 4, 0)
            Me.Row13.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row13.Location = New System.Drawing.Point(3, 88)
            Me.Row13.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row13.Name = "Row13"
            Me.Row13.RowCount = 2
            Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row13.Size = New System.Drawing.Size(485, 44)
            Me.Row13.TabIndex = 2
            '
            'LblTarifa
            '
            Me.LblTarifa.AutoSize = True
            Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
            Me.LblTarifa.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTarifa.Location = New System.Drawing.Point(3, 3)
            Me.LblTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTarifa.Name = "LblTarifa"
            Me.LblTarifa.Size = New System.Drawing.Size(64, 15)
            Me.LblTarifa.TabIndex = 0
            Me.LblTarifa.Text = "Tarifa"
            Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTarifa
            '
            Me.TxtTarifa.AutoFill = True
            Me.TxtTarifa.BackColor = System.Drawing.Color.Empty
            Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtTarifa.DataBaseField = "Tarifa"
            Me.TxtTarifa.DataBaseValue = ""
            Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTarifa.IsRequired = True
            Me.TxtTarifa.Location = New System.Drawing.Point(3, 21)
            Me.TxtTarifa.MaxLength = 2
            Me.TxtTarifa.Name = "TxtTarifa"
            Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
            MappingObj5.FieldName = "Nombre"
            MappingObj5.RelatedControl = Me.TxtNombreTarifa
            Me.TxtTarifa.RelatedFields.Add(MappingObj5)
            Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
            Me.TxtTarifa.RelatedTable = Me.TTarifas
            Me.TxtTarifa.Size = New System.Drawing.Size(64, 20)
            Me.TxtTarifa.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de la Tarifa que se aplica.")
            '
            'TTarifas
            '
            Me.TTarifas.MaxIdLenght = CType(2, Byte)
            Me.TTarifas.QuickMaxRegisters = CType(30, Short)
            Me.TTarifas.TableName = "Tarifas"
            '
            'CmdBuscaTarifa
            '
            Me.CmdBuscaTarifa.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdBuscaTarifa.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdBuscaTarifa.Location = New System.Drawing.Point(71, 21)
            Me.CmdBuscaTarifa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdBuscaTarifa.Name = "CmdBuscaTarifa"
            Me.CmdBuscaTarifa.Size = New System.Drawing.Size(21, 20)
            Me.CmdBuscaTarifa.TabIndex = 2
            Me.CmdBuscaTarifa.TextBox = Me.TxtTarifa
            Me.MainToolTip.SetToolTip(Me.CmdBuscaTarifa, "Seleccione el Código de Tarifa")
            '
            'LblNombreTarifa
            '
            Me.LblNombreTarifa.AutoSize = True
            Me.LblNombreTarifa.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreTarifa.Location = New System.Drawing.Point(97, 3)
            Me.LblNombreTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblNombreTarifa.Name = "LblNombreTarifa"
            Me.LblNombreTarifa.Size = New System.Drawing.Size(225, 15)
            Me.LblNombreTarifa.TabIndex = 3
            Me.LblNombreTarifa.Text = "Descripción"
            Me.LblNombreTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblDtoGral
            '
            Me.LblDtoGral.AutoSize = True
            Me.LblDtoGral.BackColor = System.Drawing.SystemColors.Control
            Me.LblDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblDtoGral.Location = New System.Drawing.Point(328, 3)
            Me.LblDtoGral.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblDtoGral.Name = "LblDtoGral"
            Me.LblDtoGral.Size = New System.Drawing.Size(74, 15)
            Me.LblDtoGral.TabIndex = 5
            Me.LblDtoGral.Text = "Dto Gral."
            Me.LblDtoGral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblDtoPp
            '
            Me.LblDtoPp.AutoSize = True
            Me.LblDtoPp.BackColor = System.Drawing.SystemColors.Control
            Me.LblDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDtoPp.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblDtoPp.Location = New System.Drawing.Point(408, 3)
            Me.LblDtoPp.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblDtoPp.Name = "LblDtoPp"
            Me.LblDtoPp.Size = New System.Drawing.Size(74, 15)
            Me.LblDtoPp.TabIndex = 7
            Me.LblDtoPp.Text = "Dto P.P."
            Me.LblDtoPp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Row14
            '
            Me.Row14.ColumnCount = 4
            Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row14.Controls.Add(Me.TxtGasFinan, 1, 1)
            Me.Row14.Controls.Add(Me.LblGasFinan, 1, 0)
            Me.Row14.Controls.Add(Me.LblRappel, 0, 0)
            Me.Row14.Controls.Add(Me.TxtRappel, 0, 1)
            Me.Row14.Controls.Add(Me.LblIRPF, 2, 0)
            Me.Row14.Controls.Add(Me.TxtIRPF, 2, 1)
            Me.Row14.Controls.Add(Me.LblEstado, 3, 0)
            Me.Row14.Controls.Add(Me.CmbEstado, 3, 1)
            Me.Row14.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row14.Location = New System.Drawing.Point(3, 132)
            Me.Row14.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row14.Name = "Row14"
            Me.Row14.RowCount = 2
            Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row14.Size = New System.Drawing.Size(485, 46)
            Me.Row14.TabIndex = 3
            '
            'LblGasFinan
            '
            Me.LblGasFinan.AutoSize = True
            Me.LblGasFinan.BackColor = System.Drawing.SystemColors.Control
            Me.LblGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblGasFinan.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblGasFinan.Location = New System.Drawing.Point(83, 3)
            Me.LblGasFinan.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblGasFinan.Name = "LblGasFinan"
            Me.LblGasFinan.Size = New System.Drawing.Size(74, 15)
            Me.LblGasFinan.TabIndex = 2
            Me.LblGasFinan.Text = "%Gas. Finan"
            Me.LblGasFinan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblRappel
            '
            Me.LblRappel.AutoSize = True
            Me.LblRappel.BackColor = System.Drawing.SystemColors.Control
            Me.LblRappel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblRappel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblRappel.Location = New System.Drawing.Point(3, 3)
            Me.LblRappel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblRappel.Name = "LblRappel"
            Me.LblRappel.Size = New System.Drawing.Size(74, 15)
            Me.LblRappel.TabIndex = 0
            Me.LblRappel.Text = "%Rappel"
            Me.LblRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblIRPF
            '
            Me.LblIRPF.AutoSize = True
            Me.LblIRPF.BackColor = System.Drawing.SystemColors.Control
            Me.LblIRPF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblIRPF.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblIRPF.Location = New System.Drawing.Point(163, 3)
            Me.LblIRPF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblIRPF.Name = "LblIRPF"
            Me.LblIRPF.Size = New System.Drawing.Size(74, 15)
            Me.LblIRPF.TabIndex = 4
            Me.LblIRPF.Text = "%IRPF"
            Me.LblIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtIRPF
            '
            Me.TxtIRPF.BackColor = System.Drawing.Color.Empty
            Me.TxtIRPF.DataBaseField = "IRPF"
            Me.TxtIRPF.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtIRPF.Decimals = CType(2, Byte)
            Me.TxtIRPF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtIRPF.FocusedBackColor = System.Drawing.Color.Empty
        End Sub

    End Class

End Namespace
