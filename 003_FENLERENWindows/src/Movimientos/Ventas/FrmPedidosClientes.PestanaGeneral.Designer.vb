Namespace Movimientos.Ventas
Partial Class FrmPedidosClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        '
        'LblPresupuesto
        '
        Me.LblPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPresupuesto
        '
        Me.TxtPresupuesto.BackColor = System.Drawing.Color.Empty
        Me.TxtPresupuesto.DataBaseField = "Presupuesto"
        Me.TxtPresupuesto.DataBaseValue = ""
        Me.TxtPresupuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPresupuesto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPresupuesto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPresupuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPresupuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPresupuesto.Location = New System.Drawing.Point(472, 21)
        Me.TxtPresupuesto.MaxLength = 10
        Me.TxtPresupuesto.Name = "TxtPresupuesto"
        Me.TxtPresupuesto.ReadOnly = True
        Me.TxtPresupuesto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPresupuesto.RelatedForm = Nothing
        Me.TxtPresupuesto.RelatedTable = Nothing
        Me.TxtPresupuesto.Size = New System.Drawing.Size(104, 20)
        Me.TxtPresupuesto.TabIndex = 9
        Me.TxtPresupuesto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtPresupuesto, "Identificar del presupuesto de origen de este pedido.")
        '
        'Row02
        '
        Me.Row02.ColumnCount = 4
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.CmdBuscaCliente, 1, 1)
        Me.Row02.Controls.Add(Me.LblClienteNombre, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 2, 1)
        Me.Row02.Controls.Add(Me.LblTelfCliente, 3, 0)
        Me.Row02.Controls.Add(Me.TxtTelfCliente, 3, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 44)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(579, 44)
        Me.Row02.TabIndex = 1
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(3, 3)
        Me.LblCliente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(74, 15)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaCliente
        '
        Me.CmdBuscaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaCliente.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaCliente.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaCliente.Name = "CmdBuscaCliente"
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaCliente.TabIndex = 2
        Me.CmdBuscaCliente.TextBox = Me.TxtCliente
        Me.MainToolTip.SetToolTip(Me.CmdBuscaCliente, "Seleccione el Código del Cliente")
        '
        'LblClienteNombre
        '
        Me.LblClienteNombre.AutoSize = True
        Me.LblClienteNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblClienteNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblClienteNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClienteNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblClienteNombre.Location = New System.Drawing.Point(107, 3)
        Me.LblClienteNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblClienteNombre.Name = "LblClienteNombre"
        Me.LblClienteNombre.Size = New System.Drawing.Size(302, 15)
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
        Me.LblTelfCliente.Location = New System.Drawing.Point(415, 3)
        Me.LblTelfCliente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelfCliente.Name = "LblTelfCliente"
        Me.LblTelfCliente.Size = New System.Drawing.Size(161, 15)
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
        Me.TxtTelfCliente.Location = New System.Drawing.Point(415, 21)
        Me.TxtTelfCliente.MaxLength = 25
        Me.TxtTelfCliente.Name = "TxtTelfCliente"
        Me.TxtTelfCliente.ReadOnly = True
        Me.TxtTelfCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Nothing
        Me.TxtTelfCliente.RelatedFields.Add(FieldRelation1)
        Me.TxtTelfCliente.RelatedForm = Nothing
        Me.TxtTelfCliente.RelatedTable = Nothing
        Me.TxtTelfCliente.Size = New System.Drawing.Size(161, 20)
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
        Me.Row03.Size = New System.Drawing.Size(579, 44)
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
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreDelegacion
        FieldRelation3.FieldName = "Tlf"
        FieldRelation3.RelatedControl = Me.TxtTelfDelegacion
        Me.TxtDelegacion.RelatedFields.Add(FieldRelation2)
        Me.TxtDelegacion.RelatedFields.Add(FieldRelation3)
        Me.TxtDelegacion.RelatedForm = Nothing
        Me.TxtDelegacion.RelatedTable = Me.TDelegaciones
        Me.TxtDelegacion.Size = New System.Drawing.Size(74, 20)
        Me.TxtDelegacion.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtDelegacion, "Código de la Delegación")
        '
        'TDelegaciones
        '
        Me.TDelegaciones.MaxIdLenght = CType(4, Byte)
        Me.TDelegaciones.QuickMaxRegisters = 30
        Me.TDelegaciones.TableName = "Delegaciones"
        '
        'CmdBuscaDelegacion
        '
        Me.CmdBuscaDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaDelegacion.Image = My.Resources.Resources.Magnify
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
        Me.LblNombreDelegacion.Size = New System.Drawing.Size(302, 15)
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
        Me.LblTelfDelegacion.Location = New System.Drawing.Point(415, 3)
        Me.LblTelfDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelfDelegacion.Name = "LblTelfDelegacion"
        Me.LblTelfDelegacion.Size = New System.Drawing.Size(161, 15)
        Me.LblTelfDelegacion.TabIndex = 5
        Me.LblTelfDelegacion.Text = "Teléfono"
        Me.LblTelfDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row04
        '
        Me.Row04.ColumnCount = 5
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.Row04.Controls.Add(Me.LblVendedor, 0, 0)
        Me.Row04.Controls.Add(Me.TxtVendedor, 0, 1)
        Me.Row04.Controls.Add(Me.CmdBuscaVendedor, 1, 1)
        Me.Row04.Controls.Add(Me.LblNombreVendedor, 2, 0)
        Me.Row04.Controls.Add(Me.TxtNombreVendedor, 2, 1)
        Me.Row04.Controls.Add(Me.LblPeriodo, 3, 0)
        Me.Row04.Controls.Add(Me.CmbPeriodo, 3, 1)
        Me.Row04.Controls.Add(Me.LblFacturaVinculada, 4, 0)
        Me.Row04.Controls.Add(Me.TxtFacturaVinculada, 4, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 132)
        Me.Row04.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(579, 50)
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
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation4)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor")
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = 30
        Me.TVendedores.TableName = "Vendedores"
        '
        'CmdBuscaVendedor
        '
        Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaVendedor.Image = My.Resources.Resources.Magnify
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
        Me.LblNombreVendedor.Size = New System.Drawing.Size(229, 15)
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
        Me.LblPeriodo.Location = New System.Drawing.Point(342, 0)
        Me.LblPeriodo.Name = "LblPeriodo"
        Me.LblPeriodo.Size = New System.Drawing.Size(121, 18)
        Me.LblPeriodo.TabIndex = 5
        Me.LblPeriodo.Text = "Periodo Fact."
        Me.LblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFacturaVinculada
        '
        Me.LblFacturaVinculada.AutoSize = True
        Me.LblFacturaVinculada.BackColor = System.Drawing.SystemColors.Control
        Me.LblFacturaVinculada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFacturaVinculada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaVinculada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFacturaVinculada.Location = New System.Drawing.Point(469, 0)
        Me.LblFacturaVinculada.Name = "LblFacturaVinculada"
        Me.LblFacturaVinculada.Size = New System.Drawing.Size(107, 18)
        Me.LblFacturaVinculada.TabIndex = 7
        Me.LblFacturaVinculada.Text = "Factura Vinculada"
        Me.LblFacturaVinculada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFacturaVinculada
        '
        Me.TxtFacturaVinculada.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFacturaVinculada.DataBaseField = "FacturaVinculada"
        Me.TxtFacturaVinculada.DataBaseValue = ""
        Me.TxtFacturaVinculada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFacturaVinculada.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFacturaVinculada.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFacturaVinculada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaVinculada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFacturaVinculada.Location = New System.Drawing.Point(469, 21)
        Me.TxtFacturaVinculada.MaxLength = 10
        Me.TxtFacturaVinculada.Name = "TxtFacturaVinculada"
        Me.TxtFacturaVinculada.ReadOnly = True
        Me.TxtFacturaVinculada.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFacturaVinculada.RelatedForm = GetType(FENLEREN.Windows.Movimientos.Ventas.FrmFacturasVinculadas)
        Me.TxtFacturaVinculada.RelatedTable = Nothing
        Me.TxtFacturaVinculada.Size = New System.Drawing.Size(107, 20)
        Me.TxtFacturaVinculada.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtFacturaVinculada, "Número de factura con la que se vincula el pedido." & vbCrLf & "Esta factura siempr" & _
        "e será una factura de tipo ""vinculada""")
        '
        'MoreDataTabControl
        '
        Me.MoreDataTabControl.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.MoreDataTabControl.Controls.Add(Me.TbpDatosGenerales)
        Me.MoreDataTabControl.Controls.Add(Me.TbpDatosCliente)
        Me.MoreDataTabControl.Controls.Add(Me.TbpTransporte)
        Me.MoreDataTabControl.Controls.Add(Me.TbpObservaciones)
        Me.MoreDataTabControl.Controls.Add(Me.TbpCosteRiego)
        Me.MoreDataTabControl.Controls.Add(Me.TbpAnticipos)
        Me.MoreDataTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MoreDataTabControl.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.MoreDataTabControl.ItemSize = New System.Drawing.Size(30, 76)
        Me.MoreDataTabControl.Location = New System.Drawing.Point(585, 0)
        Me.MoreDataTabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.MoreDataTabControl.Multiline = True
        Me.MoreDataTabControl.Name = "MoreDataTabControl"
        Me.MoreDataTabControl.Padding = New System.Drawing.Point(9, 2)
        Me.MoreDataTabControl.SelectedIndex = 0
        Me.MoreDataTabControl.ShowToolTips = True
        Me.MoreDataTabControl.Size = New System.Drawing.Size(585, 186)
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
        Me.TbpDatosGenerales.Size = New System.Drawing.Size(501, 178)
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
        Me.Row10.Size = New System.Drawing.Size(501, 178)
        Me.Row10.TabIndex = 0
        '
        'Row11
        '
        Me.Row11.ColumnCount = 4
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row11.Controls.Add(Me.LblAlmacen, 0, 0)
        Me.Row11.Controls.Add(Me.TxtAlmacen, 0, 1)
        Me.Row11.Controls.Add(Me.CmdBuscaAlmacen, 1, 1)
        Me.Row11.Controls.Add(Me.LblAlmacenNombre, 2, 0)
        Me.Row11.Controls.Add(Me.TxtAlmacenNombre, 2, 1)
        Me.Row11.Controls.Add(Me.LblEstado, 3, 0)
        Me.Row11.Controls.Add(Me.CmbEstado, 3, 1)
        Me.Row11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row11.Location = New System.Drawing.Point(3, 0)
        Me.Row11.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row11.Name = "Row11"
        Me.Row11.RowCount = 2
        Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row11.Size = New System.Drawing.Size(495, 44)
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
        Me.CmdBuscaAlmacen.Image = My.Resources.Resources.Magnify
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
        Me.LblAlmacenNombre.Size = New System.Drawing.Size(254, 15)
        Me.LblAlmacenNombre.TabIndex = 3
        Me.LblAlmacenNombre.Text = "Descripción"
        Me.LblAlmacenNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEstado
        '
        Me.LblEstado.AutoSize = True
        Me.LblEstado.BackColor = System.Drawing.SystemColors.Control
        Me.LblEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEstado.Location = New System.Drawing.Point(357, 0)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(135, 18)
        Me.LblEstado.TabIndex = 5
        Me.LblEstado.Text = "Estado Pedido"
        Me.LblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbEstado
        '
        Me.CmbEstado.BackColor = System.Drawing.Color.Empty
        Me.CmbEstado.ContentType = Pribeza.WinForms.DbContentType.Index
        Me.CmbEstado.DataBaseField = "Estado"
        Me.CmbEstado.DataBaseValue = -1
        Me.CmbEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbEstado.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEstado.Enabled = False
        Me.CmbEstado.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbEstado.FormattingEnabled = True
        Me.CmbEstado.Items.AddRange(New Object() {"Pendiente", "Parcial", "Finalizado"})
        Me.CmbEstado.Location = New System.Drawing.Point(357, 21)
        Me.CmbEstado.Name = "CmbEstado"
        Me.CmbEstado.RelatedForm = Nothing
        Me.CmbEstado.Size = New System.Drawing.Size(135, 21)
        Me.CmbEstado.TabIndex = 6
        Me.CmbEstado.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbEstado, "Estado del Pedido")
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
        Me.Row12.Size = New System.Drawing.Size(495, 44)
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
        Me.CmdBuscaFPago.Image = My.Resources.Resources.Magnify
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
        Me.LblFPagoNombre.Size = New System.Drawing.Size(230, 15)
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
        Me.LblVto1.Location = New System.Drawing.Point(333, 3)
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
        Me.LblVto2.Location = New System.Drawing.Point(388, 3)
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
        Me.LblVto3.Location = New System.Drawing.Point(443, 3)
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
        Me.Row13.Size = New System.Drawing.Size(495, 44)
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
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation5)
        Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(64, 20)
        Me.TxtTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de la Tarifa que se aplica.")
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = 30
        Me.TTarifas.TableName = "Tarifas"
        '
        'CmdBuscaTarifa
        '
        Me.CmdBuscaTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaTarifa.Image = My.Resources.Resources.Magnify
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
        Me.LblNombreTarifa.Size = New System.Drawing.Size(235, 15)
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
        Me.LblDtoGral.Location = New System.Drawing.Point(338, 3)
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
        Me.LblDtoPp.Location = New System.Drawing.Point(418, 3)
    End Sub

End Class
End Namespace
