Namespace Maestros.Clientes
    Partial Class FrmClientes
        Inherits FENLEREN.Windows.Components.BaseWindow

        Private Sub InitializeComponentPart9()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))
            Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
            Dim DGVDatePickerCell2 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
            Me.LblTransporte.AutoSize = True
            Me.LblTransporte.BackColor = System.Drawing.SystemColors.Control
            Me.LblTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTransporte.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTransporte.Location = New System.Drawing.Point(523, 0)
            Me.LblTransporte.Name = "LblTransporte"
            Me.LblTransporte.Size = New System.Drawing.Size(74, 18)
            Me.LblTransporte.TabIndex = 10
            Me.LblTransporte.Text = "Transportista"
            Me.LblTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreTransporte
            '
            Me.LblNombreTransporte.AutoSize = True
            Me.LblNombreTransporte.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreTransporte.Location = New System.Drawing.Point(627, 0)
            Me.LblNombreTransporte.Name = "LblNombreTransporte"
            Me.LblNombreTransporte.Size = New System.Drawing.Size(185, 18)
            Me.LblNombreTransporte.TabIndex = 13
            Me.LblNombreTransporte.Text = "Nombre Transportista"
            Me.LblNombreTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPuntosEnEuros
            '
            Me.LblPuntosEnEuros.AutoSize = True
            Me.LblPuntosEnEuros.BackColor = System.Drawing.SystemColors.Control
            Me.LblPuntosEnEuros.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPuntosEnEuros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPuntosEnEuros.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPuntosEnEuros.Location = New System.Drawing.Point(423, 0)
            Me.LblPuntosEnEuros.Name = "LblPuntosEnEuros"
            Me.LblPuntosEnEuros.Size = New System.Drawing.Size(94, 18)
            Me.LblPuntosEnEuros.TabIndex = 8
            Me.LblPuntosEnEuros.Text = "Puntos en Euros"
            Me.LblPuntosEnEuros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtPuntosEnEuros
            '
            Me.TxtPuntosEnEuros.BackColor = System.Drawing.SystemColors.Control
            Me.TxtPuntosEnEuros.DataBaseField = ""
            Me.TxtPuntosEnEuros.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtPuntosEnEuros.Decimals = CType(2, Byte)
            Me.TxtPuntosEnEuros.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtPuntosEnEuros.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtPuntosEnEuros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtPuntosEnEuros.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtPuntosEnEuros.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtPuntosEnEuros.Location = New System.Drawing.Point(423, 21)
            Me.TxtPuntosEnEuros.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
            Me.TxtPuntosEnEuros.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
            Me.TxtPuntosEnEuros.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosEnEuros.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosEnEuros.Name = "TxtPuntosEnEuros"
            Me.TxtPuntosEnEuros.ReadOnly = True
            Me.TxtPuntosEnEuros.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtPuntosEnEuros.Size = New System.Drawing.Size(94, 20)
            Me.TxtPuntosEnEuros.TabIndex = 9
            Me.TxtPuntosEnEuros.TabStop = False
            Me.TxtPuntosEnEuros.Text = "0,00"
            Me.TxtPuntosEnEuros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtPuntosEnEuros, "Puntos disponibles del cliente convertidos a euros")
            Me.TxtPuntosEnEuros.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LblCuentasContables
            '
            Me.LblCuentasContables.AutoSize = True
            Me.LblCuentasContables.BackColor = System.Drawing.Color.LightGreen
            Me.LblCuentasContables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblCuentasContables.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCuentasContables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblCuentasContables.ForeColor = System.Drawing.Color.Navy
            Me.LblCuentasContables.Location = New System.Drawing.Point(3, 285)
            Me.LblCuentasContables.Name = "LblCuentasContables"
            Me.LblCuentasContables.Size = New System.Drawing.Size(959, 20)
            Me.LblCuentasContables.TabIndex = 6
            Me.LblCuentasContables.Text = "Cuentas contables para contabilización automática"
            Me.LblCuentasContables.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Row24
            '
            Me.Row24.ColumnCount = 8
            Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
            Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
            Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.Row24.Controls.Add(Me.LblCuentaCliente, 0, 0)
            Me.Row24.Controls.Add(Me.LblNombreCuentaCliente, 2, 0)
            Me.Row24.Controls.Add(Me.LblContrapartida, 4, 0)
            Me.Row24.Controls.Add(Me.LblNombreContrapartida, 6, 0)
            Me.Row24.Controls.Add(Me.LblCuentaEfectos, 0, 2)
            Me.Row24.Controls.Add(Me.LblNombreCuentaEfectos, 2, 2)
            Me.Row24.Controls.Add(Me.LblCuentaIRPF, 4, 2)
            Me.Row24.Controls.Add(Me.LblNombreCuentaIRPF, 6, 2)
            Me.Row24.Controls.Add(Me.TxtCuentaCliente, 0, 1)
            Me.Row24.Controls.Add(Me.CmdSearchCuentaCliente, 1, 1)
            Me.Row24.Controls.Add(Me.TxtNombreCuentaCliente, 2, 1)
            Me.Row24.Controls.Add(Me.TxtContrapartida, 4, 1)
            Me.Row24.Controls.Add(Me.TxtNombreContrapartida, 6, 1)
            Me.Row24.Controls.Add(Me.TxtCuentaEfectos, 0, 3)
            Me.Row24.Controls.Add(Me.TxtNombreCuentaEfectos, 2, 3)
            Me.Row24.Controls.Add(Me.TxtCuentaIRPF, 4, 3)
            Me.Row24.Controls.Add(Me.TxtNombreCuentaIRPF, 6, 3)
            Me.Row24.Controls.Add(Me.TxtComentarioCliente, 3, 1)
            Me.Row24.Controls.Add(Me.TxtComentarioEfectos, 3, 3)
            Me.Row24.Controls.Add(Me.txtComentarioContrapartida, 7, 1)
            Me.Row24.Controls.Add(Me.TxtComentarioIRPF, 7, 3)
            Me.Row24.Controls.Add(Me.LblComentarioCliente, 3, 0)
            Me.Row24.Controls.Add(Me.LblComentarioEfectos, 3, 2)
            Me.Row24.Controls.Add(Me.LblComentarioContrapartida, 7, 0)
            Me.Row24.Controls.Add(Me.LblComentarioIRPF, 7, 2)
            Me.Row24.Controls.Add(Me.CmdSearchCuentaEfectos, 1, 3)
            Me.Row24.Controls.Add(Me.CmdSearchCuentaIRPF, 5, 3)
            Me.Row24.Controls.Add(Me.CmdSearchContrapartida, 5, 1)
            Me.Row24.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row24.Location = New System.Drawing.Point(0, 305)
            Me.Row24.Margin = New System.Windows.Forms.Padding(0)
            Me.Row24.Name = "Row24"
            Me.Row24.RowCount = 4
            Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row24.Size = New System.Drawing.Size(965, 90)
            Me.Row24.TabIndex = 7
            '
            'LblCuentaCliente
            '
            Me.LblCuentaCliente.AutoSize = True
            Me.LblCuentaCliente.BackColor = System.Drawing.SystemColors.Control
            Me.LblCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblCuentaCliente.Location = New System.Drawing.Point(3, 0)
            Me.LblCuentaCliente.Name = "LblCuentaCliente"
            Me.LblCuentaCliente.Size = New System.Drawing.Size(84, 18)
            Me.LblCuentaCliente.TabIndex = 0
            Me.LblCuentaCliente.Text = "Cuenta Cliente"
            Me.LblCuentaCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreCuentaCliente
            '
            Me.LblNombreCuentaCliente.AutoSize = True
            Me.LblNombreCuentaCliente.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreCuentaCliente.Location = New System.Drawing.Point(117, 0)
            Me.LblNombreCuentaCliente.Name = "LblNombreCuentaCliente"
            Me.LblNombreCuentaCliente.Size = New System.Drawing.Size(178, 18)
            Me.LblNombreCuentaCliente.TabIndex = 3
            Me.LblNombreCuentaCliente.Text = "Descripción"
            Me.LblNombreCuentaCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblContrapartida
            '
            Me.LblContrapartida.AutoSize = True
            Me.LblContrapartida.BackColor = System.Drawing.SystemColors.Control
            Me.LblContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblContrapartida.Location = New System.Drawing.Point(485, 0)
            Me.LblContrapartida.Name = "LblContrapartida"
            Me.LblContrapartida.Size = New System.Drawing.Size(84, 18)
            Me.LblContrapartida.TabIndex = 7
            Me.LblContrapartida.Text = "Contrapartida"
            Me.LblContrapartida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreContrapartida
            '
            Me.LblNombreContrapartida.AutoSize = True
            Me.LblNombreContrapartida.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreContrapartida.Location = New System.Drawing.Point(599, 0)
            Me.LblNombreContrapartida.Name = "LblNombreContrapartida"
            Me.LblNombreContrapartida.Size = New System.Drawing.Size(178, 18)
            Me.LblNombreContrapartida.TabIndex = 10
            Me.LblNombreContrapartida.Text = "Descripción"
            Me.LblNombreContrapartida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblCuentaEfectos
            '
            Me.LblCuentaEfectos.AutoSize = True
            Me.LblCuentaEfectos.BackColor = System.Drawing.SystemColors.Control
            Me.LblCuentaEfectos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCuentaEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblCuentaEfectos.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblCuentaEfectos.Location = New System.Drawing.Point(3, 45)
            Me.LblCuentaEfectos.Name = "LblCuentaEfectos"
            Me.LblCuentaEfectos.Size = New System.Drawing.Size(84, 18)
            Me.LblCuentaEfectos.TabIndex = 14
            Me.LblCuentaEfectos.Text = "Cuenta Efectos"
            Me.LblCuentaEfectos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreCuentaEfectos
            '
            Me.LblNombreCuentaEfectos.AutoSize = True
            Me.LblNombreCuentaEfectos.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreCuentaEfectos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreCuentaEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreCuentaEfectos.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreCuentaEfectos.Location = New System.Drawing.Point(117, 45)
            Me.LblNombreCuentaEfectos.Name = "LblNombreCuentaEfectos"
            Me.LblNombreCuentaEfectos.Size = New System.Drawing.Size(178, 18)
            Me.LblNombreCuentaEfectos.TabIndex = 17
            Me.LblNombreCuentaEfectos.Text = "Descripción"
            Me.LblNombreCuentaEfectos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblCuentaIRPF
            '
            Me.LblCuentaIRPF.AutoSize = True
            Me.LblCuentaIRPF.BackColor = System.Drawing.SystemColors.Control
            Me.LblCuentaIRPF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCuentaIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblCuentaIRPF.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblCuentaIRPF.Location = New System.Drawing.Point(485, 45)
            Me.LblCuentaIRPF.Name = "LblCuentaIRPF"
            Me.LblCuentaIRPF.Size = New System.Drawing.Size(84, 18)
            Me.LblCuentaIRPF.TabIndex = 21
            Me.LblCuentaIRPF.Text = "Cuenta IRPF"
            Me.LblCuentaIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreCuentaIRPF
            '
            Me.LblNombreCuentaIRPF.AutoSize = True
            Me.LblNombreCuentaIRPF.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreCuentaIRPF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreCuentaIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreCuentaIRPF.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreCuentaIRPF.Location = New System.Drawing.Point(599, 45)
            Me.LblNombreCuentaIRPF.Name = "LblNombreCuentaIRPF"
            Me.LblNombreCuentaIRPF.Size = New System.Drawing.Size(178, 18)
            Me.LblNombreCuentaIRPF.TabIndex = 24
            Me.LblNombreCuentaIRPF.Text = "Descripción"
            Me.LblNombreCuentaIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtCuentaCliente
            '
            Me.TxtCuentaCliente.BackColor = System.Drawing.Color.Empty
            Me.TxtCuentaCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtCuentaCliente.DataBaseField = "CuentaCliente"
            Me.TxtCuentaCliente.DataBaseValue = ""
            Me.TxtCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCuentaCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtCuentaCliente.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCuentaCliente.Location = New System.Drawing.Point(3, 21)
            Me.TxtCuentaCliente.MaxLength = 0
            Me.TxtCuentaCliente.Name = "TxtCuentaCliente"
            Me.TxtCuentaCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation1.FieldName = "Nombre"
            FieldRelation1.RelatedControl = Me.TxtNombreCuentaCliente
            Me.TxtCuentaCliente.RelatedFields.Add(FieldRelation1)
            Me.TxtCuentaCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
            Me.TxtCuentaCliente.RelatedTable = Me.TPGC
            Me.TxtCuentaCliente.Size = New System.Drawing.Size(84, 20)
            Me.TxtCuentaCliente.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtCuentaCliente, "Código de cuenta contable para el apunte de ventas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica este par" &
                    "ámetro se usará el valor ""430"" seguido del número de cliente.")
            '
            'TPGC
            '
            Me.TPGC.FixedLenght = False
            Me.TPGC.MaxIdLenght = CType(0, Byte)
            Me.TPGC.QuickMaxRegisters = CType(30, Short)
            Me.TPGC.TableName = "PGC"
            '
            'CmdSearchCuentaCliente
            '
            Me.CmdSearchCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchCuentaCliente.Image = CType(resources.GetObject("CmdSearchCuentaCliente.Image"), System.Drawing.Image)
            Me.CmdSearchCuentaCliente.Location = New System.Drawing.Point(91, 21)
            Me.CmdSearchCuentaCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchCuentaCliente.Name = "CmdSearchCuentaCliente"
            Me.CmdSearchCuentaCliente.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchCuentaCliente.TabIndex = 2
            Me.CmdSearchCuentaCliente.TextBox = Me.TxtCuentaCliente
            Me.MainToolTip.SetToolTip(Me.CmdSearchCuentaCliente, "Muestra un diálogo para seleccionar la cuenta contable del cliente (F3)")
            '
            'TxtContrapartida
            '
            Me.TxtContrapartida.BackColor = System.Drawing.Color.Empty
            Me.TxtContrapartida.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtContrapartida.DataBaseField = "CuentaContrapartida"
            Me.TxtContrapartida.DataBaseValue = ""
            Me.TxtContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtContrapartida.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtContrapartida.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtContrapartida.Location = New System.Drawing.Point(485, 21)
            Me.TxtContrapartida.MaxLength = 0
            Me.TxtContrapartida.Name = "TxtContrapartida"
            Me.TxtContrapartida.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation2.FieldName = "Nombre"
            FieldRelation2.RelatedControl = Me.TxtNombreContrapartida
            Me.TxtContrapartida.RelatedFields.Add(FieldRelation2)
            Me.TxtContrapartida.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
            Me.TxtContrapartida.RelatedTable = Me.TPGC
            Me.TxtContrapartida.Size = New System.Drawing.Size(84, 20)
            Me.TxtContrapartida.TabIndex = 8
            Me.MainToolTip.SetToolTip(Me.TxtContrapartida, "Código de cuenta contable para el apunte de ventas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica este par" &
                    "ámetro se usará la cuenta de ventas predeterminada.")
            '
            'TxtCuentaEfectos
            '
            Me.TxtCuentaEfectos.BackColor = System.Drawing.Color.Empty
            Me.TxtCuentaEfectos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtCuentaEfectos.DataBaseField = "CuentaEfectos"
            Me.TxtCuentaEfectos.DataBaseValue = ""
            Me.TxtCuentaEfectos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCuentaEfectos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtCuentaEfectos.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtCuentaEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCuentaEfectos.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCuentaEfectos.Location = New System.Drawing.Point(3, 66)
            Me.TxtCuentaEfectos.MaxLength = 0
            Me.TxtCuentaEfectos.Name = "TxtCuentaEfectos"
            Me.TxtCuentaEfectos.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation3.FieldName = "Nombre"
            FieldRelation3.RelatedControl = Me.TxtNombreCuentaEfectos
            Me.TxtCuentaEfectos.RelatedFields.Add(FieldRelation3)
            Me.TxtCuentaEfectos.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
            Me.TxtCuentaEfectos.RelatedTable = Me.TPGC
            Me.TxtCuentaEfectos.Size = New System.Drawing.Size(84, 20)
            Me.TxtCuentaEfectos.TabIndex = 15
            Me.MainToolTip.SetToolTip(Me.TxtCuentaEfectos, "Código de cuenta contable para el apunte de efectos de cobro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se i" &
                    "ndica este parámetro se usará el valor ""431"" seguido del número de cliente.")
            '
            'TxtCuentaIRPF
            '
            Me.TxtCuentaIRPF.BackColor = System.Drawing.Color.Empty
            Me.TxtCuentaIRPF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtCuentaIRPF.DataBaseField = "CuentaIRPF"
            Me.TxtCuentaIRPF.DataBaseValue = ""
            Me.TxtCuentaIRPF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCuentaIRPF.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtCuentaIRPF.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtCuentaIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCuentaIRPF.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCuentaIRPF.Location = New System.Drawing.Point(485, 66)
            Me.TxtCuentaIRPF.MaxLength = 0
            Me.TxtCuentaIRPF.Name = "TxtCuentaIRPF"
            Me.TxtCuentaIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation4.FieldName = "Nombre"
            FieldRelation4.RelatedControl = Me.TxtNombreCuentaIRPF
            Me.TxtCuentaIRPF.RelatedFields.Add(FieldRelation4)
            Me.TxtCuentaIRPF.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
            Me.TxtCuentaIRPF.RelatedTable = Me.TPGC
            Me.TxtCuentaIRPF.Size = New System.Drawing.Size(84, 20)
            Me.TxtCuentaIRPF.TabIndex = 22
            Me.MainToolTip.SetToolTip(Me.TxtCuentaIRPF, "Código de cuenta contable para el apunte de IRPF." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica " &
                    "este parámetro se usará la cuenta de IRPF predeterminada.")
            '
            'TxtComentarioCliente
            '
            Me.TxtComentarioCliente.BackColor = System.Drawing.Color.Empty
            Me.TxtComentarioCliente.DataBaseField = "ComentCtaCliente"
            Me.TxtComentarioCliente.DataBaseValue = ""
            Me.TxtComentarioCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtComentarioCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtComentarioCliente.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtComentarioCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtComentarioCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtComentarioCliente.Location = New System.Drawing.Point(301, 21)
            Me.TxtComentarioCliente.MaxLength = 200
            Me.TxtComentarioCliente.Name = "TxtComentarioCliente"
            Me.TxtComentarioCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtComentarioCliente.RelatedForm = Nothing
            Me.TxtComentarioCliente.RelatedTable = Nothing
            Me.TxtComentarioCliente.Size = New System.Drawing.Size(178, 20)
            Me.TxtComentarioCliente.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.TxtComentarioCliente, resources.GetString("TxtComentarioCliente.ToolTip"))
            '
            'TxtComentarioEfectos
            '
            Me.TxtComentarioEfectos.BackColor = System.Drawing.Color.Empty
            Me.TxtComentarioEfectos.DataBaseField = "ComentCtaEfectos"
            Me.TxtComentarioEfectos.DataBaseValue = ""
            Me.TxtComentarioEfectos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtComentarioEfectos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtComentarioEfectos.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtComentarioEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtComentarioEfectos.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtComentarioEfectos.Location = New System.Drawing.Point(301, 66)
            Me.TxtComentarioEfectos.MaxLength = 200
            Me.TxtComentarioEfectos.Name = "TxtComentarioEfectos"
            Me.TxtComentarioEfectos.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtComentarioEfectos.RelatedForm = Nothing
            Me.TxtComentarioEfectos.RelatedTable = Nothing
            Me.TxtComentarioEfectos.Size = New System.Drawing.Size(178, 20)
            Me.TxtComentarioEfectos.TabIndex = 20
            Me.MainToolTip.SetToolTip(Me.TxtComentarioEfectos, resources.GetString("TxtComentarioEfectos.ToolTip"))
            '
            'txtComentarioContrapartida
            '
            Me.txtComentarioContrapartida.BackColor = System.Drawing.Color.Empty
            Me.txtComentarioContrapartida.DataBaseField = "ComentCtaContrapartida"
            Me.txtComentarioContrapartida.DataBaseValue = ""
            Me.txtComentarioContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
            Me.txtComentarioContrapartida.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.txtComentarioContrapartida.FocusedBackColor = System.Drawing.Color.Empty
            Me.txtComentarioContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtComentarioContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
            Me.txtComentarioContrapartida.Location = New System.Drawing.Point(783, 21)
            Me.txtComentarioContrapartida.MaxLength = 200
            Me.txtComentarioContrapartida.Name = "txtComentarioContrapartida"
            Me.txtComentarioContrapartida.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.txtComentarioContrapartida.RelatedForm = Nothing
            Me.txtComentarioContrapartida.RelatedTable = Nothing
            Me.txtComentarioContrapartida.Size = New System.Drawing.Size(179, 20)
            Me.txtComentarioContrapartida.TabIndex = 13
            Me.MainToolTip.SetToolTip(Me.txtComentarioContrapartida, resources.GetString("txtComentarioContrapartida.ToolTip"))
            '
            'TxtComentarioIRPF
            '
            Me.TxtComentarioIRPF.BackColor = System.Drawing.Color.Empty
            Me.TxtComentarioIRPF.DataBaseField = "ComentCtaIRPF"
            Me.TxtComentarioIRPF.DataBaseValue = ""
            Me.TxtComentarioIRPF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtComentarioIRPF.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtComentarioIRPF.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtComentarioIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtComentarioIRPF.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtComentarioIRPF.Location = New System.Drawing.Point(783, 66)
            Me.TxtComentarioIRPF.MaxLength = 200
            Me.TxtComentarioIRPF.Name = "TxtComentarioIRPF"
            Me.TxtComentarioIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtComentarioIRPF.RelatedForm = Nothing
            Me.TxtComentarioIRPF.RelatedTable = Nothing
            Me.TxtComentarioIRPF.Size = New System.Drawing.Size(179, 20)
            Me.TxtComentarioIRPF.TabIndex = 27
            Me.MainToolTip.SetToolTip(Me.TxtComentarioIRPF, resources.GetString("TxtComentarioIRPF.ToolTip"))
            '
            'LblComentarioCliente
            '
            Me.LblComentarioCliente.AutoSize = True
            Me.LblComentarioCliente.BackColor = System.Drawing.SystemColors.Control
            Me.LblComentarioCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblComentarioCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblComentarioCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblComentarioCliente.Location = New System.Drawing.Point(301, 0)
            Me.LblComentarioCliente.Name = "LblComentarioCliente"
            Me.LblComentarioCliente.Size = New System.Drawing.Size(178, 18)
            Me.LblComentarioCliente.TabIndex = 5
            Me.LblComentarioCliente.Text = "Comentario Personalizado"
            Me.LblComentarioCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblComentarioEfectos
            '
            Me.LblComentarioEfectos.AutoSize = True
            Me.LblComentarioEfectos.BackColor = System.Drawing.SystemColors.Control
            Me.LblComentarioEfectos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblComentarioEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblComentarioEfectos.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblComentarioEfectos.Location = New System.Drawing.Point(301, 45)
            Me.LblComentarioEfectos.Name = "LblComentarioEfectos"
            Me.LblComentarioEfectos.Size = New System.Drawing.Size(178, 18)
            Me.LblComentarioEfectos.TabIndex = 19
            Me.LblComentarioEfectos.Text = "Comentario Personalizado"
            Me.LblComentarioEfectos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblComentarioContrapartida
            '
            Me.LblComentarioContrapartida.AutoSize = True
            Me.LblComentarioContrapartida.BackColor = System.Drawing.SystemColors.Control
            Me.LblComentarioContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblComentarioContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblComentarioContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblComentarioContrapartida.Location = New System.Drawing.Point(783, 0)
            Me.LblComentarioContrapartida.Name = "LblComentarioContrapartida"
            Me.LblComentarioContrapartida.Size = New System.Drawing.Size(179, 18)
            Me.LblComentarioContrapartida.TabIndex = 12
            Me.LblComentarioContrapartida.Text = "Comentario Personalizado"
            Me.LblComentarioContrapartida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblComentarioIRPF
            '
            Me.LblComentarioIRPF.AutoSize = True
            Me.LblComentarioIRPF.BackColor = System.Drawing.SystemColors.Control
            Me.LblComentarioIRPF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblComentarioIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblComentarioIRPF.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblComentarioIRPF.Location = New System.Drawing.Point(783, 45)
            Me.LblComentarioIRPF.Name = "LblComentarioIRPF"
            Me.LblComentarioIRPF.Size = New System.Drawing.Size(179, 18)
            Me.LblComentarioIRPF.TabIndex = 26
            Me.LblComentarioIRPF.Text = "Comentario Personalizado"
            Me.LblComentarioIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmdSearchCuentaEfectos
            '
            Me.CmdSearchCuentaEfectos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchCuentaEfectos.Image = CType(resources.GetObject("CmdSearchCuentaEfectos.Image"), System.Drawing.Image)
            Me.CmdSearchCuentaEfectos.Location = New System.Drawing.Point(91, 66)
            Me.CmdSearchCuentaEfectos.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchCuentaEfectos.Name = "CmdSearchCuentaEfectos"
            Me.CmdSearchCuentaEfectos.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchCuentaEfectos.TabIndex = 16
            Me.CmdSearchCuentaEfectos.TextBox = Me.TxtCuentaEfectos
            Me.MainToolTip.SetToolTip(Me.CmdSearchCuentaEfectos, "Seleccione la cuenta contable para efectos del cliente")
            '
            'CmdSearchCuentaIRPF
            '
            Me.CmdSearchCuentaIRPF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchCuentaIRPF.Image = CType(resources.GetObject("CmdSearchCuentaIRPF.Image"), System.Drawing.Image)
            Me.CmdSearchCuentaIRPF.Location = New System.Drawing.Point(573, 66)
            Me.CmdSearchCuentaIRPF.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchCuentaIRPF.Name = "CmdSearchCuentaIRPF"
            Me.CmdSearchCuentaIRPF.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchCuentaIRPF.TabIndex = 23
            Me.CmdSearchCuentaIRPF.TextBox = Me.TxtCuentaIRPF
            Me.MainToolTip.SetToolTip(Me.CmdSearchCuentaIRPF, "Seleccione la cuenta de IRPF para el cliente")
            '
            'CmdSearchContrapartida
            '
            Me.CmdSearchContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchContrapartida.Image = CType(resources.GetObject("CmdSearchContrapartida.Image"), System.Drawing.Image)
            Me.CmdSearchContrapartida.Location = New System.Drawing.Point(573, 21)
            Me.CmdSearchContrapartida.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchContrapartida.Name = "CmdSearchContrapartida"
            Me.CmdSearchContrapartida.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchContrapartida.TabIndex = 9
            Me.CmdSearchContrapartida.TextBox = Me.TxtContrapartida
            Me.MainToolTip.SetToolTip(Me.CmdSearchContrapartida, "Seleccione la cuenta de contrapartida para el cliente")
            '
            'Row25
            '
            Me.Row25.ColumnCount = 3
            Me.Row25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
            Me.Row25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
            Me.Row25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row25.Controls.Add(Me.LblVacaciones, 0, 0)
            Me.Row25.Controls.Add(Me.LblHorarios, 1, 0)
            Me.Row25.Controls.Add(Me.DgvVacaciones, 0, 1)
            Me.Row25.Controls.Add(Me.DgvHorarios, 1, 1)
            Me.Row25.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row25.Location = New System.Drawing.Point(0, 395)
            Me.Row25.Margin = New System.Windows.Forms.Padding(0)
            Me.Row25.Name = "Row25"
            Me.Row25.RowCount = 2
            Me.Row25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row25.Size = New System.Drawing.Size(965, 140)
            Me.Row25.TabIndex = 8
            '
            'LblVacaciones
            '
            Me.LblVacaciones.AutoSize = True
            Me.LblVacaciones.BackColor = System.Drawing.Color.LightGreen
            Me.LblVacaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblVacaciones.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVacaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblVacaciones.ForeColor = System.Drawing.Color.Navy
            Me.LblVacaciones.Location = New System.Drawing.Point(3, 0)
            Me.LblVacaciones.Name = "LblVacaciones"
            Me.LblVacaciones.Size = New System.Drawing.Size(294, 20)
            Me.LblVacaciones.TabIndex = 0
            Me.LblVacaciones.Text = "Vacaciones"
            Me.LblVacaciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LblHorarios
            '
            Me.LblHorarios.AutoSize = True
            Me.LblHorarios.BackColor = System.Drawing.Color.LightGreen
            Me.LblHorarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblHorarios.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblHorarios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblHorarios.ForeColor = System.Drawing.Color.Navy
            Me.LblHorarios.Location = New System.Drawing.Point(303, 0)
            Me.LblHorarios.Name = "LblHorarios"
            Me.LblHorarios.Size = New System.Drawing.Size(294, 20)
            Me.LblHorarios.TabIndex = 2
            Me.LblHorarios.Text = "Horarios"
            Me.LblHorarios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'DgvVacaciones
            '
            Me.DgvVacaciones.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvVacaciones.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Outset
            Me.DgvVacaciones.AlternatingRowsDefaultCellStyle.Font = Nothing
            Me.DgvVacaciones.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvVacaciones.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvVacaciones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.DgvVacaciones.Columns.Add(Me.ClVacacionesFechaInicio)
            Me.DgvVacaciones.Columns.Add(Me.ClVacacionesFechaFin)
            Me.DgvVacaciones.DataTable = Me.TVacaciones
            Me.DgvVacaciones.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvVacaciones.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Outset
            Me.DgvVacaciones.DefaultCellStyle.Font = Nothing
            Me.DgvVacaciones.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvVacaciones.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvVacaciones.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DgvVacaciones.EditorValue = Nothing
            Me.DgvVacaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvVacaciones.Location = New System.Drawing.Point(3, 23)
            Me.DgvVacaciones.MarkFormAsModified = True
            Me.DgvVacaciones.Name = "DgvVacaciones"
            Me.DgvVacaciones.ReadOnly = False
            Me.DgvVacaciones.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.DgvVacaciones.RowsDefaultCellStyle.Font = Nothing
            Me.DgvVacaciones.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.DgvVacaciones.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvVacaciones.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvVacaciones.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Inset
            Me.DgvVacaciones.RowsEditingCellStyle.Font = Nothing
            Me.DgvVacaciones.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvVacaciones.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvVacaciones.Size = New System.Drawing.Size(294, 114)
            Me.DgvVacaciones.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
            Me.DgvVacaciones.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvVacaciones.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
            Me.DgvVacaciones.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvVacaciones.TabIndex = 1
            '
            'ClVacacionesFechaInicio
            '
            Me.ClVacacionesFechaInicio.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
            Me.ClVacacionesFechaInicio.ButtonImage = Nothing
            Me.ClVacacionesFechaInicio.ColumnTitle = "Desde Fecha"
            Me.ClVacacionesFechaInicio.DataBaseField = "Desde"
            Me.ClVacacionesFechaInicio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaInicio.DefaultCellStyle.Font = Nothing
            Me.ClVacacionesFechaInicio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaInicio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaInicio.FillWeight = CType(100, Byte)
            Me.ClVacacionesFechaInicio.IsRequired = True
            Me.ClVacacionesFechaInicio.Name = "ClVacacionesFechaInicio"
            DGVDatePickerCell1.DataValue = Nothing
            DGVDatePickerCell1.ShowButton = False
            Me.ClVacacionesFechaInicio.SummaryCell = DGVDatePickerCell1
            Me.ClVacacionesFechaInicio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaInicio.SummaryCellStyle.Font = Nothing
            Me.ClVacacionesFechaInicio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaInicio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaInicio.ToolTipText = "Fecha de Inicio de las vacaciones"
            Me.ClVacacionesFechaInicio.Width = 146
            '
            'ClVacacionesFechaFin
            '
            Me.ClVacacionesFechaFin.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
            Me.ClVacacionesFechaFin.ButtonImage = Nothing
            Me.ClVacacionesFechaFin.ColumnTitle = "Hasta Fecha"
            Me.ClVacacionesFechaFin.DataBaseField = "Hasta"
            Me.ClVacacionesFechaFin.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaFin.DefaultCellStyle.Font = Nothing
            Me.ClVacacionesFechaFin.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaFin.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaFin.FillWeight = CType(100, Byte)
            Me.ClVacacionesFechaFin.IsRequired = True
            Me.ClVacacionesFechaFin.Name = "ClVacacionesFechaFin"
            DGVDatePickerCell2.DataValue = Nothing
            DGVDatePickerCell2.ShowButton = False
            Me.ClVacacionesFechaFin.SummaryCell = DGVDatePickerCell2
            Me.ClVacacionesFechaFin.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaFin.SummaryCellStyle.Font = Nothing
            Me.ClVacacionesFechaFin.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaFin.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClVacacionesFechaFin.ToolTipText = "Fecha de fin de las vacaciones"
            Me.ClVacacionesFechaFin.Width = 146
            '
            'TVacaciones
            '
            Me.TVacaciones.MaxIdLenght = CType(6, Byte)
            Me.TVacaciones.QuickMaxRegisters = CType(30, Short)
            Me.TVacaciones.TableName = "Vacaciones"
            '
            'DgvHorarios
            '
            Me.DgvHorarios.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvHorarios.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Outset
            Me.DgvHorarios.AlternatingRowsDefaultCellStyle.Font = Nothing
            Me.DgvHorarios.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvHorarios.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvHorarios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.DgvHorarios.Columns.Add(Me.ClHorariosDia)
            Me.DgvHorarios.Columns.Add(Me.ClHorariosInicio)
            Me.DgvHorarios.Columns.Add(Me.ClHorariosFin)
            Me.DgvHorarios.DataTable = Me.THorarios
            Me.DgvHorarios.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvHorarios.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Outset
            Me.DgvHorarios.DefaultCellStyle.Font = Nothing
            Me.DgvHorarios.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvHorarios.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvHorarios.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DgvHorarios.EditorValue = Nothing
            Me.DgvHorarios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvHorarios.Location = New System.Drawing.Point(303, 23)
            Me.DgvHorarios.MarkFormAsModified = True
            Me.DgvHorarios.Name = "DgvHorarios"
            Me.DgvHorarios.ReadOnly = False
            Me.DgvHorarios.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.DgvHorarios.RowsDefaultCellStyle.Font = Nothing
            Me.DgvHorarios.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.DgvHorarios.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvHorarios.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvHorarios.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Inset
            Me.DgvHorarios.RowsEditingCellStyle.Font = Nothing
            Me.DgvHorarios.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvHorarios.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvHorarios.Size = New System.Drawing.Size(294, 114)
            Me.DgvHorarios.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
            Me.DgvHorarios.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvHorarios.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
            Me.DgvHorarios.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvHorarios.TabIndex = 3
            '
            'ClHorariosDia
            '
            Me.ClHorariosDia.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
            Me.ClHorariosDia.ButtonImage = Nothing
            Me.ClHorariosDia.ColumnTitle = "Días"
            Me.ClHorariosDia.DataBaseField = "Dias"
            Me.ClHorariosDia.DataTable = Nothing
            Me.ClHorariosDia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClHorariosDia.DefaultCellStyle.Font = Nothing
        End Sub

    End Class
End Namespace
