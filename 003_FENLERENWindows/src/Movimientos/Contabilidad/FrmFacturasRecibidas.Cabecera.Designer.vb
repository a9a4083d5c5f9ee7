Namespace Movimientos.Contabilidad
Partial Public Class FrmFacturasRecibidas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código. 
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturasRecibidas))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell

        'LblFechaValor
        '
        Me.LblFechaValor.Location = New System.Drawing.Point(533, 0)
        Me.LblFechaValor.Name = "LblFechaValor"
        Me.LblFechaValor.Size = New System.Drawing.Size(114, 20)
        Me.LblFechaValor.TabIndex = 10
        Me.LblFechaValor.Text = "Fecha Valor IVA"
        Me.LblFechaValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaFactura
        '
        Me.TxtFechaFactura.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaFactura.DataBaseField = "FechaFactura"
        Me.TxtFechaFactura.DateValue = Nothing
        Me.TxtFechaFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaFactura.DropDownHeight = 1
        Me.TxtFechaFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaFactura.IntegralHeight = False
        Me.TxtFechaFactura.IsRequired = True
        Me.TxtFechaFactura.Location = New System.Drawing.Point(413, 23)
        Me.TxtFechaFactura.Name = "TxtFechaFactura"
        Me.TxtFechaFactura.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaFactura.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtFechaFactura, resources.GetString("TxtFechaFactura.ToolTip"))
        '
        'TxtFechaValor
        '
        Me.TxtFechaValor.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaValor.DataBaseField = "FechaValor"
        Me.TxtFechaValor.DateValue = Nothing
        Me.TxtFechaValor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaValor.DropDownHeight = 1
        Me.TxtFechaValor.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaValor.IntegralHeight = False
        Me.TxtFechaValor.IsRequired = True
        Me.TxtFechaValor.Location = New System.Drawing.Point(533, 23)
        Me.TxtFechaValor.Name = "TxtFechaValor"
        Me.TxtFechaValor.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaValor.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtFechaValor, resources.GetString("TxtFechaValor.ToolTip"))
        '
        'LblComentario
        '
        Me.LblComentario.AutoSize = True
        Me.LblComentario.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentario.Location = New System.Drawing.Point(773, 0)
        Me.LblComentario.Name = "LblComentario"
        Me.LblComentario.Size = New System.Drawing.Size(102, 20)
        Me.LblComentario.TabIndex = 14
        Me.LblComentario.Text = "Comentario"
        Me.LblComentario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtComentario
        '
        Me.TxtComentario.BackColor = System.Drawing.SystemColors.Control
        Me.TxtComentario.DataBaseField = "Comentario"
        Me.TxtComentario.DataBaseValue = ""
        Me.TxtComentario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComentario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentario.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentario.Location = New System.Drawing.Point(773, 23)
        Me.TxtComentario.MaxLength = 200
        Me.TxtComentario.Name = "TxtComentario"
        Me.TxtComentario.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtComentario.RelatedForm = Nothing
        Me.TxtComentario.RelatedTable = Nothing
        Me.TxtComentario.Size = New System.Drawing.Size(102, 20)
        Me.TxtComentario.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtComentario, resources.GetString("TxtComentario.ToolTip"))
        '
        'LblFactura
        '
        Me.LblFactura.AutoSize = True
        Me.LblFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactura.Location = New System.Drawing.Point(293, 0)
        Me.LblFactura.Name = "LblFactura"
        Me.LblFactura.Size = New System.Drawing.Size(114, 20)
        Me.LblFactura.TabIndex = 6
        Me.LblFactura.Text = "Nº Factura"
        Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNumDocumento
        '
        Me.TxtNumDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNumDocumento.DataBaseField = "NumDocumento"
        Me.TxtNumDocumento.DataBaseValue = ""
        Me.TxtNumDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNumDocumento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumDocumento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNumDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumDocumento.Location = New System.Drawing.Point(173, 23)
        Me.TxtNumDocumento.MaxLength = 10
        Me.TxtNumDocumento.Name = "TxtNumDocumento"
        Me.TxtNumDocumento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNumDocumento.RelatedForm = Nothing
        Me.TxtNumDocumento.RelatedTable = Nothing
        Me.TxtNumDocumento.Size = New System.Drawing.Size(114, 20)
        Me.TxtNumDocumento.TabIndex = 5
        '
        'LblNumDocumento
        '
        Me.LblNumDocumento.AutoSize = True
        Me.LblNumDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNumDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumDocumento.Location = New System.Drawing.Point(173, 0)
        Me.LblNumDocumento.Name = "LblNumDocumento"
        Me.LblNumDocumento.Size = New System.Drawing.Size(114, 20)
        Me.LblNumDocumento.TabIndex = 4
        Me.LblNumDocumento.Text = "Nº Documento"
        Me.LblNumDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaContable
        '
        Me.LblFechaContable.AutoSize = True
        Me.LblFechaContable.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaContable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaContable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaContable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaContable.Location = New System.Drawing.Point(653, 0)
        Me.LblFechaContable.Name = "LblFechaContable"
        Me.LblFechaContable.Size = New System.Drawing.Size(114, 20)
        Me.LblFechaContable.TabIndex = 12
        Me.LblFechaContable.Text = "Fecha Contable"
        Me.LblFechaContable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaContable
        '
        Me.TxtFechaContable.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaContable.DataBaseField = "FechaContable"
        Me.TxtFechaContable.DateValue = Nothing
        Me.TxtFechaContable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaContable.DropDownHeight = 1
        Me.TxtFechaContable.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaContable.IntegralHeight = False
        Me.TxtFechaContable.IsRequired = True
        Me.TxtFechaContable.Location = New System.Drawing.Point(653, 23)
        Me.TxtFechaContable.Name = "TxtFechaContable"
        Me.TxtFechaContable.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaContable.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtFechaContable, "Fecha de registro contable, normalmente la del día de hoy." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es a partir de esta fecha que e" &
        "mpiezan a contar los 4 días de plazo para registrar la factura en el SII.")
        '
        'LblObservaciones
        '
        Me.LblObservaciones.AutoSize = True
        Me.LblObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservaciones.Location = New System.Drawing.Point(881, 0)
        Me.LblObservaciones.Name = "LblObservaciones"
        Me.LblObservaciones.Size = New System.Drawing.Size(103, 20)
        Me.LblObservaciones.TabIndex = 16
        Me.LblObservaciones.Text = "Observaciones"
        Me.LblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TxtObservaciones.DataBaseField = "Observaciones"
        Me.TxtObservaciones.DataBaseValue = ""
        Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservaciones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservaciones.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservaciones.Location = New System.Drawing.Point(881, 23)
        Me.TxtObservaciones.MaxLength = 200
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtObservaciones.RelatedForm = Nothing
        Me.TxtObservaciones.RelatedTable = Nothing
        Me.TxtObservaciones.Size = New System.Drawing.Size(103, 20)
        Me.TxtObservaciones.TabIndex = 17
        '
        'Row02
        '
        Me.Row02.ColumnCount = 7
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.Controls.Add(Me.LblTipoTercero, 0, 0)
        Me.Row02.Controls.Add(Me.LblProveedor, 1, 0)
        Me.Row02.Controls.Add(Me.CmbTipoTercero, 0, 1)
        Me.Row02.Controls.Add(Me.TxtProveedor, 1, 1)
        Me.Row02.Controls.Add(Me.CmdSearchCliente, 2, 1)
        Me.Row02.Controls.Add(Me.LblNombreFiscal, 3, 0)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 3, 1)
        Me.Row02.Controls.Add(Me.LblRegimenIVA, 4, 0)
        Me.Row02.Controls.Add(Me.CmbRegimenIva, 4, 1)
        Me.Row02.Controls.Add(Me.LblTipoFactura, 5, 0)
        Me.Row02.Controls.Add(Me.CmbTipoFactura, 5, 1)
        Me.Row02.Controls.Add(Me.LblContabilizar, 6, 0)
        Me.Row02.Controls.Add(Me.CmbContabilizar, 6, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 50)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(987, 47)
        Me.Row02.TabIndex = 1
        '
        'LblTipoTercero
        '
        Me.LblTipoTercero.AutoSize = True
        Me.LblTipoTercero.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoTercero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoTercero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoTercero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoTercero.Location = New System.Drawing.Point(3, 0)
        Me.LblTipoTercero.Name = "LblTipoTercero"
        Me.LblTipoTercero.Size = New System.Drawing.Size(94, 20)
        Me.LblTipoTercero.TabIndex = 0
        Me.LblTipoTercero.Text = "Tipo Tercero"
        Me.LblTipoTercero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProveedor.Location = New System.Drawing.Point(103, 0)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(94, 20)
        Me.LblProveedor.TabIndex = 2
        Me.LblProveedor.Text = "Prov./Acreed."
        Me.LblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoTercero
        '
        Me.CmbTipoTercero.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoTercero.ContentType = CType(1, Pribeza.WinForms.DbContentType)
        Me.CmbTipoTercero.DataBaseField = "EsAcreedor"
        Me.CmbTipoTercero.DataBaseValue = -1
        Me.CmbTipoTercero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoTercero.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoTercero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoTercero.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoTercero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoTercero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoTercero.Items.AddRange(New Object() {"Proveedor", "Acreedor"})
        Me.CmbTipoTercero.Location = New System.Drawing.Point(3, 23)
        Me.CmbTipoTercero.Name = "CmbTipoTercero"
        Me.CmbTipoTercero.RelatedForm = Nothing
        Me.CmbTipoTercero.Size = New System.Drawing.Size(94, 21)
        Me.CmbTipoTercero.TabIndex = 1
        '
        'TxtProveedor
        '
        Me.TxtProveedor.AutoFill = True
        Me.TxtProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.TxtProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtProveedor.DataBaseField = "Proveedor"
        Me.TxtProveedor.DataBaseValue = ""
        Me.TxtProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtProveedor.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtProveedor.IsRequired = True
        Me.TxtProveedor.Location = New System.Drawing.Point(103, 23)
        Me.TxtProveedor.MaxLength = 6
        Me.TxtProveedor.Name = "TxtProveedor"
        Me.TxtProveedor.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "NIF"
        FieldRelation1.RelatedControl = Me.TxtNif
        FieldRelation2.FieldName = "TipoNIF"
        FieldRelation2.RelatedControl = Me.CmbTipoNif
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombre
        FieldRelation4.FieldName = "Apellido1"
        FieldRelation4.RelatedControl = Me.TxtApellido1
        FieldRelation5.FieldName = "Apellido2"
        FieldRelation5.RelatedControl = Me.TxtApellido2
        FieldRelation6.FieldName = "NombreFiscal"
        FieldRelation6.RelatedControl = Me.TxtNombreFiscal
        FieldRelation7.FieldName = "NombreComercial"
        FieldRelation7.RelatedControl = Me.TxtNombreComercial
        FieldRelation8.FieldName = "Tlfs"
        FieldRelation8.RelatedControl = Me.TxtTelefonos
        FieldRelation9.FieldName = "Domicilio"
        FieldRelation9.RelatedControl = Me.TxtDomicilio
        FieldRelation10.FieldName = "CP"
        FieldRelation10.RelatedControl = Me.TxtCodPostal
        FieldRelation11.FieldName = "Poblacion"
        FieldRelation11.RelatedControl = Me.CmbPoblacion
        FieldRelation12.FieldName = "Provincia"
        FieldRelation12.RelatedControl = Me.CmbProvincia
        FieldRelation13.FieldName = "Pais"
        FieldRelation13.RelatedControl = Me.CmbPais
        FieldRelation14.FieldName = "RegimenIVA"
        FieldRelation14.RelatedControl = Me.CmbRegimenIva
        Me.TxtProveedor.RelatedFields.Add(FieldRelation1)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation2)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation3)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation4)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation5)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation6)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation7)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation8)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation9)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation10)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation11)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation12)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation13)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation14)
        Me.TxtProveedor.RelatedForm = Nothing
        Me.TxtProveedor.RelatedTable = Me.TProveedores
        Me.TxtProveedor.Size = New System.Drawing.Size(94, 20)
        Me.TxtProveedor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtProveedor, "Código del proveedor o acreedor con el que se vincula la factura")
        '
        'TProveedores
        '
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'CmdSearchCliente
        '
        Me.CmdSearchCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCliente.Image = CType(resources.GetObject("CmdSearchCliente.Image"), System.Drawing.Image)
        Me.CmdSearchCliente.Location = New System.Drawing.Point(201, 23)
        Me.CmdSearchCliente.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchCliente.Name = "CmdSearchCliente"
        Me.CmdSearchCliente.Size = New System.Drawing.Size(20, 21)
        Me.CmdSearchCliente.TabIndex = 4
        Me.CmdSearchCliente.Text = "SearchButton1"
        Me.CmdSearchCliente.TextBox = Me.TxtProveedor
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(227, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(266, 20)
        Me.LblNombreFiscal.TabIndex = 5
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRegimenIVA
        '
        Me.LblRegimenIVA.AutoSize = True
        Me.LblRegimenIVA.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIVA.Location = New System.Drawing.Point(499, 0)
        Me.LblRegimenIVA.Name = "LblRegimenIVA"
        Me.LblRegimenIVA.Size = New System.Drawing.Size(198, 20)
        Me.LblRegimenIVA.TabIndex = 7
        Me.LblRegimenIVA.Text = "Régimen de IVA"
        Me.LblRegimenIVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoFactura
        '
        Me.LblTipoFactura.AutoSize = True
        Me.LblTipoFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoFactura.Location = New System.Drawing.Point(703, 0)
        Me.LblTipoFactura.Name = "LblTipoFactura"
        Me.LblTipoFactura.Size = New System.Drawing.Size(198, 20)
        Me.LblTipoFactura.TabIndex = 9
        Me.LblTipoFactura.Text = "Tipo de Factura"
        Me.LblTipoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoFactura
        '
        Me.CmbTipoFactura.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoFactura.ContentType = CType(1, Pribeza.WinForms.DbContentType)
        Me.CmbTipoFactura.DataBaseField = "TipoFactura"
        Me.CmbTipoFactura.DataBaseValue = -1
        Me.CmbTipoFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoFactura.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoFactura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoFactura.Items.AddRange(New Object() {"Factura Recibida", "Bienes de Inversión", "Factura de Alquileres", "Inversión del sujeto pasivo", "Factura Recitificativa"})
        Me.CmbTipoFactura.Location = New System.Drawing.Point(703, 23)
        Me.CmbTipoFactura.Name = "CmbTipoFactura"
        Me.CmbTipoFactura.RelatedForm = Nothing
        Me.CmbTipoFactura.Size = New System.Drawing.Size(198, 21)
        Me.CmbTipoFactura.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.CmbTipoFactura, "Indica el tipo de factura")
        '
        'LblContabilizar
        '
        Me.LblContabilizar.AutoSize = True
        Me.LblContabilizar.BackColor = System.Drawing.SystemColors.Control
        Me.LblContabilizar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContabilizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContabilizar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblContabilizar.Location = New System.Drawing.Point(907, 0)
        Me.LblContabilizar.Name = "LblContabilizar"
        Me.LblContabilizar.Size = New System.Drawing.Size(77, 20)
        Me.LblContabilizar.TabIndex = 12
        Me.LblContabilizar.Text = "Contabilizar"
        Me.LblContabilizar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbContabilizar
        '
        Me.CmbContabilizar.BackColor = System.Drawing.Color.Empty
        Me.CmbContabilizar.ContentType = CType(1, Pribeza.WinForms.DbContentType)
        Me.CmbContabilizar.DataBaseField = "Contabilizable"
        Me.CmbContabilizar.DataBaseValue = -1
        Me.CmbContabilizar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbContabilizar.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbContabilizar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbContabilizar.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbContabilizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbContabilizar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbContabilizar.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbContabilizar.Location = New System.Drawing.Point(907, 23)
        Me.CmbContabilizar.Name = "CmbContabilizar"
        Me.CmbContabilizar.RelatedForm = Nothing
        Me.CmbContabilizar.Size = New System.Drawing.Size(77, 21)
        Me.CmbContabilizar.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.CmbContabilizar, "Indica si se desea contabilizar la factura en el proceso de contabilización automát" &
        "ico")
        '
        'DgvDetalle
        '
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvDetalle.Columns.Add(Me.ClIVA)
        Me.DgvDetalle.Columns.Add(Me.ClNombreIVA)
        Me.DgvDetalle.Columns.Add(Me.ClBase)
        Me.DgvDetalle.Columns.Add(Me.ClImpIVA)
        Me.DgvDetalle.Columns.Add(Me.ClImpReq)
        Me.DgvDetalle.Columns.Add(Me.ClRetencion)
        Me.DgvDetalle.Columns.Add(Me.ClIRPF)
        Me.DgvDetalle.Columns.Add(Me.ClImpTotal)
        Me.DgvDetalle.Columns.Add(Me.ClNoDeducible)
        Me.DgvDetalle.Columns.Add(Me.ClPortes)
        Me.DgvDetalle.Columns.Add(Me.ClDtoPp)
        Me.DgvDetalle.Columns.Add(Me.ClCCoste)
        Me.DgvDetalle.DataTable = Me.TDetalleFacturas
        Me.DgvDetalle.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvDetalle.DefaultCellStyle.Font = Nothing
        Me.DgvDetalle.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDetalle.EditorValue = Nothing
        Me.DgvDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalle.Location = New System.Drawing.Point(3, 103)
        Me.DgvDetalle.MarkFormAsModified = True
        Me.DgvDetalle.Name = "DgvDetalle"
        Me.DgvDetalle.ReadOnly = False
        Me.DgvDetalle.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalle.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Thick
        Me.DgvDetalle.RowsEditingCellStyle.Font = Nothing
        Me.DgvDetalle.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.Size = New System.Drawing.Size(981, 169)
        Me.DgvDetalle.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvDetalle.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalle.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvDetalle.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.TabIndex = 2
        '
        'ClIVA
        '
        Me.ClIVA.AutoFill = True
        Me.ClIVA.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClIVA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClIVA.ColumnTitle = "ID IVA"
        Me.ClIVA.DataBaseField = "IDIva"
        Me.ClIVA.DataTable = Me.TIvas
        Me.ClIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.Font = Nothing
        Me.ClIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.FillWeight = CType(100, Byte)
        Me.ClIVA.IsRequired = True
        Me.ClIVA.MaxLenght = 2
        Me.ClIVA.Name = "ClIVA"
        Me.ClIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClNombreIVA
        Me.ClIVA.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClIVA.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
        Me.ClIVA.ShowButton = True
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClIVA.SummaryCell = DGVTextBoxCell1
        Me.ClIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.Font = Nothing
        Me.ClIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.ToolTipText = "Código de IVA"
        Me.ClIVA.Width = 70
        '
        'TIvas
        '
        Me.TIvas.MaxIdLenght = CType(2, Byte)
        Me.TIvas.QuickMaxRegisters = CType(30, Short)
        Me.TIvas.TableName = "Impuestos"
        '
        'ClBase
        '
        Me.ClBase.ButtonImage = Nothing
        Me.ClBase.ColumnTitle = "Base Imponible"
        Me.ClBase.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClBase.DataBaseField = "BaseImponible"
        Me.ClBase.Decimals = CType(2, Byte)
        Me.ClBase.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClBase.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBase.DefaultCellStyle.Font = Nothing
        Me.ClBase.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBase.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBase.FillWeight = CType(100, Byte)
        Me.ClBase.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClBase.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClBase.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClBase.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClBase.Name = "ClBase"
        Me.ClBase.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(2, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell1.ShowButton = False
        Me.ClBase.SummaryCell = DgvNumericCell1
        Me.ClBase.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClBase.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBase.SummaryCellStyle.Font = Nothing
        Me.ClBase.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBase.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBase.ToolTipText = "Importe de la base imponible"
        Me.ClBase.Width = 120
        '
        'ClImpIVA
        '
        Me.ClImpIVA.ButtonImage = Nothing
        Me.ClImpIVA.ColumnTitle = "Importe IVA"
        Me.ClImpIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpIVA.DataBaseField = "ImpIVA"
        Me.ClImpIVA.Decimals = CType(2, Byte)
        Me.ClImpIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpIVA.DefaultCellStyle.Font = Nothing
        Me.ClImpIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpIVA.FillWeight = CType(100, Byte)
        Me.ClImpIVA.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpIVA.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpIVA.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClImpIVA.Name = "ClImpIVA"
        Me.ClImpIVA.ShowSummaryCell = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(2, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell2.ShowButton = False
        Me.ClImpIVA.SummaryCell = DgvNumericCell2
        Me.ClImpIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpIVA.SummaryCellStyle.Font = Nothing
        Me.ClImpIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpIVA.ToolTipText = "Importe del IVA"
        '
        'ClImpReq
        '
        Me.ClImpReq.ButtonImage = Nothing
        Me.ClImpReq.ColumnTitle = "Importe Req."
        Me.ClImpReq.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpReq.DataBaseField = "ImpReq"
        Me.ClImpReq.Decimals = CType(2, Byte)
        Me.ClImpReq.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpReq.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpReq.DefaultCellStyle.Font = Nothing
        Me.ClImpReq.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpReq.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpReq.FillWeight = CType(100, Byte)
        Me.ClImpReq.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpReq.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpReq.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpReq.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClImpReq.Name = "ClImpReq"
        Me.ClImpReq.ShowSummaryCell = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(2, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell3.ShowButton = False
        Me.ClImpReq.SummaryCell = DgvNumericCell3
        Me.ClImpReq.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpReq.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpReq.SummaryCellStyle.Font = Nothing
        Me.ClImpReq.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpReq.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpReq.ToolTipText = "Importe del Recalgo de Equivalencia"
        '
        'ClRetencion
        '
        Me.ClRetencion.ButtonImage = Nothing
        Me.ClRetencion.ColumnTitle = "Retención"
        Me.ClRetencion.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClRetencion.DataBaseField = "Retencion"
        Me.ClRetencion.Decimals = CType(2, Byte)
        Me.ClRetencion.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRetencion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRetencion.DefaultCellStyle.Font = Nothing
        Me.ClRetencion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRetencion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRetencion.FillWeight = CType(100, Byte)
        Me.ClRetencion.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClRetencion.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClRetencion.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClRetencion.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClRetencion.Name = "ClRetencion"
        Me.ClRetencion.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(2, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell4.ShowButton = False
        Me.ClRetencion.SummaryCell = DgvNumericCell4
        Me.ClRetencion.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRetencion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRetencion.SummaryCellStyle.Font = Nothing
        Me.ClRetencion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRetencion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRetencion.ToolTipText = "Importe de la Retención en factura," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "según Ley de Ordenación de la Edificación" &
        ", artículo 17 1. b"
        Me.ClRetencion.Width = 80
        '
        'ClIRPF
        '
        Me.ClIRPF.ButtonImage = Nothing
        Me.ClIRPF.ColumnTitle = "IRPF"
        Me.ClIRPF.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClIRPF.DataBaseField = "IRPF"
        Me.ClIRPF.Decimals = CType(2, Byte)
        Me.ClIRPF.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClIRPF.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIRPF.DefaultCellStyle.Font = Nothing
        Me.ClIRPF.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIRPF.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIRPF.FillWeight = CType(100, Byte)
        Me.ClIRPF.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClIRPF.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClIRPF.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClIRPF.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClIRPF.Name = "ClIRPF"
        Me.ClIRPF.ShowSummaryCell = True
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(2, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell5.ShowButton = False
        Me.ClIRPF.SummaryCell = DgvNumericCell5
        Me.ClIRPF.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClIRPF.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIRPF.SummaryCellStyle.Font = Nothing
        Me.ClIRPF.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIRPF.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIRPF.ToolTipText = "Importe del IRPF (Impuesto de Retención sobre las Personas Físicas)"
        Me.ClIRPF.Width = 80
        '
        'ClImpTotal
        '
        Me.ClImpTotal.ButtonImage = Nothing
        Me.ClImpTotal.ColumnTitle = "Total Linea"
        Me.ClImpTotal.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpTotal.DataBaseField = "Total"
        Me.ClImpTotal.Decimals = CType(2, Byte)
        Me.ClImpTotal.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpTotal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpTotal.DefaultCellStyle.Font = Nothing
        Me.ClImpTotal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpTotal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpTotal.FillWeight = CType(100, Byte)
        Me.ClImpTotal.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpTotal.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpTotal.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpTotal.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClImpTotal.Name = "ClImpTotal"
        Me.ClImpTotal.ReadOnly = True
        Me.ClImpTotal.ShowSummaryCell = True
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(2, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell6.ShowButton = False
        Me.ClImpTotal.SummaryCell = DgvNumericCell6
        Me.ClImpTotal.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpTotal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpTotal.SummaryCellStyle.Font = Nothing
        Me.ClImpTotal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpTotal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpTotal.ToolTipText = "Importe total de la linea:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Base + IVA + Recargo - Retención - IRPF"
        Me.ClImpTotal.Width = 120
        '
        'ClNoDeducible
        '
        Me.ClNoDeducible.ButtonImage = Nothing
        Me.ClNoDeducible.ColumnTitle = "No deducible"
        Me.ClNoDeducible.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClNoDeducible.DataBaseField = "NoDeducible"
        Me.ClNoDeducible.Decimals = CType(2, Byte)
        Me.ClNoDeducible.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNoDeducible.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClNoDeducible.DefaultCellStyle.Font = Nothing
        Me.ClNoDeducible.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNoDeducible.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNoDeducible.FillWeight = CType(100, Byte)
    End Sub

End Class
End Namespace
