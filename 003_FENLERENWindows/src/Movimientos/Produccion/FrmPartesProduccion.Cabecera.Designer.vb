Namespace Movimientos.Produccion

    Partial Class FrmPartesProduccion
        Inherits FENLEREN.Windows.Components.BaseWindow

        'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
        'Se puede modificar usando el Diseñador de Windows Forms.  
        'No lo modifique con el editor de código.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart2()
            Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim FieldRelation13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim FieldRelation14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim FieldRelation15 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim FieldRelation16 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Me.MainTabControl.Controls.Add(Me.TbGeneral)
            Me.MainTabControl.Controls.Add(Me.TbConsumos)
            Me.MainTabControl.Controls.Add(Me.TbDocumentos)
            Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
            Me.MainTabControl.Name = "MainTabControl"
            Me.MainTabControl.SelectedIndex = 0
            Me.MainTabControl.Size = New System.Drawing.Size(1169, 501)
            Me.MainTabControl.TabIndex = 0
            '
            'TbGeneral
            '
            Me.TbGeneral.BackColor = System.Drawing.SystemColors.Control
            Me.TbGeneral.Controls.Add(Me.MainTableLayout)
            Me.TbGeneral.Location = New System.Drawing.Point(4, 22)
            Me.TbGeneral.Name = "TbGeneral"
            Me.TbGeneral.Padding = New System.Windows.Forms.Padding(3)
            Me.TbGeneral.Size = New System.Drawing.Size(1161, 475)
            Me.TbGeneral.TabIndex = 0
            Me.TbGeneral.Text = "General"
            '
            'MainTableLayout
            '
            Me.MainTableLayout.ColumnCount = 1
            Me.MainTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.MainTableLayout.Controls.Add(Me.Row01, 0, 0)
            Me.MainTableLayout.Controls.Add(Me.GroupDatosOrdenProduccion, 0, 1)
            Me.MainTableLayout.Controls.Add(Me.Row03, 0, 2)
            Me.MainTableLayout.Controls.Add(Me.Row04, 0, 3)
            Me.MainTableLayout.Controls.Add(Me.Row05, 0, 4)
            Me.MainTableLayout.Controls.Add(Me.Row06, 0, 5)
            Me.MainTableLayout.Controls.Add(Me.PnInvisibleDeApoyo, 0, 6)
            Me.MainTableLayout.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainTableLayout.Location = New System.Drawing.Point(3, 3)
            Me.MainTableLayout.Name = "MainTableLayout"
            Me.MainTableLayout.RowCount = 7
            Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
            Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
            Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
            Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
            Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
            Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
            Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 0.0!))
            Me.MainTableLayout.Size = New System.Drawing.Size(1155, 469)
            Me.MainTableLayout.TabIndex = 0
            '
            'Row01
            '
            Me.Row01.ColumnCount = 11
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row01.Controls.Add(Me.CmdSearchAlmacen, 9, 1)
            Me.Row01.Controls.Add(Me.CmdSearchOrden, 3, 1)
            Me.Row01.Controls.Add(Me.CmdBuscaCentro, 6, 1)
            Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
            Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
            Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
            Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
            Me.Row01.Controls.Add(Me.TxtCentro, 5, 1)
            Me.Row01.Controls.Add(Me.TxtNombreCentro, 7, 1)
            Me.Row01.Controls.Add(Me.TxtOrdenProduccion, 2, 1)
            Me.Row01.Controls.Add(Me.TxtNumeroPedido, 4, 1)
            Me.Row01.Controls.Add(Me.LblCentro, 5, 0)
            Me.Row01.Controls.Add(Me.LblNombreCentro, 7, 0)
            Me.Row01.Controls.Add(Me.LblOrdenProduccion, 2, 0)
            Me.Row01.Controls.Add(Me.LblNumeroPedido, 4, 0)
            Me.Row01.Controls.Add(Me.LblAlmacen, 8, 0)
            Me.Row01.Controls.Add(Me.LblNombreAlmacen, 10, 0)
            Me.Row01.Controls.Add(Me.TxtAlmacen, 8, 1)
            Me.Row01.Controls.Add(Me.TxtNombreAlmacen, 10, 1)
            Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row01.Location = New System.Drawing.Point(3, 3)
            Me.Row01.Name = "Row01"
            Me.Row01.RowCount = 2
            Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row01.Size = New System.Drawing.Size(1149, 42)
            Me.Row01.TabIndex = 0
            '
            'CmdSearchAlmacen
            '
            Me.CmdSearchAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchAlmacen.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdSearchAlmacen.Location = New System.Drawing.Point(939, 21)
            Me.CmdSearchAlmacen.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchAlmacen.Name = "CmdSearchAlmacen"
            Me.CmdSearchAlmacen.Size = New System.Drawing.Size(21, 18)
            Me.CmdSearchAlmacen.TabIndex = 17
            Me.CmdSearchAlmacen.TextBox = Me.TxtAlmacen
            Me.MainToolTip.SetToolTip(Me.CmdSearchAlmacen, "Seleccione el Código del Almacén")
            '
            'CmdSearchOrden
            '
            Me.CmdSearchOrden.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchOrden.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdSearchOrden.Location = New System.Drawing.Point(331, 21)
            Me.CmdSearchOrden.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchOrden.Name = "CmdSearchOrden"
            Me.CmdSearchOrden.Size = New System.Drawing.Size(21, 18)
            Me.CmdSearchOrden.TabIndex = 7
            Me.CmdSearchOrden.TextBox = Me.TxtOrdenProduccion
            Me.MainToolTip.SetToolTip(Me.CmdSearchOrden, "Seleccione el Código de Orden de producción")
            '
            'TxtOrdenProduccion
            '
            Me.TxtOrdenProduccion.AutoFill = True
            Me.TxtOrdenProduccion.BackColor = System.Drawing.SystemColors.Control
            Me.TxtOrdenProduccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtOrdenProduccion.DataBaseField = "Orden"
            Me.TxtOrdenProduccion.DataBaseValue = ""
            Me.TxtOrdenProduccion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtOrdenProduccion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtOrdenProduccion.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtOrdenProduccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtOrdenProduccion.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtOrdenProduccion.IsRequired = True
            Me.TxtOrdenProduccion.Location = New System.Drawing.Point(223, 21)
            Me.TxtOrdenProduccion.MaxLength = 10
            Me.TxtOrdenProduccion.Name = "TxtOrdenProduccion"
            Me.TxtOrdenProduccion.ReadOnlyBackColor = System.Drawing.Color.Khaki
            FieldRelation10.FieldName = "LineaPedido"
            FieldRelation10.RelatedControl = Nothing
            FieldRelation11.FieldName = "Cliente"
            FieldRelation11.RelatedControl = Me.TxtCliente
            FieldRelation12.FieldName = "Delegacion"
            FieldRelation12.RelatedControl = Me.TxtDelegacion
            FieldRelation13.FieldName = "Observaciones"
            FieldRelation13.RelatedControl = Me.TxtObservacionesOrdenProduccion
            FieldRelation14.FieldName = "Centro"
            FieldRelation14.RelatedControl = Me.TxtCentro
            FieldRelation15.FieldName = "Articulo"
            FieldRelation15.RelatedControl = Me.TxtArticulo
            FieldRelation16.FieldName = "Variante"
            FieldRelation16.RelatedControl = Me.TxtVariante
            FieldRelation17.FieldName = "UndMedida"
            FieldRelation17.RelatedControl = Me.CmbUndMedida
            Me.TxtOrdenProduccion.RelatedFields.Add(FieldRelation10)
            Me.TxtOrdenProduccion.RelatedFields.Add(FieldRelation11)
            Me.TxtOrdenProduccion.RelatedFields.Add(FieldRelation12)
            Me.TxtOrdenProduccion.RelatedFields.Add(FieldRelation13)
            Me.TxtOrdenProduccion.RelatedFields.Add(FieldRelation14)
            Me.TxtOrdenProduccion.RelatedFields.Add(FieldRelation15)
            Me.TxtOrdenProduccion.RelatedFields.Add(FieldRelation16)
            Me.TxtOrdenProduccion.RelatedFields.Add(FieldRelation17)
            Me.TxtOrdenProduccion.RelatedForm = GetType(FrmOrdenesProduccion)
            Me.TxtOrdenProduccion.RelatedTable = Me.TOrdenesProduccion
            Me.TxtOrdenProduccion.Size = New System.Drawing.Size(104, 20)
            Me.TxtOrdenProduccion.TabIndex = 5
            Me.MainToolTip.SetToolTip(Me.TxtOrdenProduccion, "Orden de producción asociada al parte")
            Me.TOrdenesProduccion.MaxIdLenght = CType(10, Byte)
            Me.TOrdenesProduccion.QuickMaxRegisters = CType(30, Short)
            Me.TOrdenesProduccion.TableName = "OrdenesProduccion"
            '
            'CmdBuscaCentro
            '
            Me.CmdBuscaCentro.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdBuscaCentro.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdBuscaCentro.Location = New System.Drawing.Point(650, 21)
            Me.CmdBuscaCentro.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdBuscaCentro.Name = "CmdBuscaCentro"
            Me.CmdBuscaCentro.Size = New System.Drawing.Size(21, 18)
            Me.CmdBuscaCentro.TabIndex = 12
            Me.CmdBuscaCentro.TextBox = Me.TxtCentro
            Me.MainToolTip.SetToolTip(Me.CmdBuscaCentro, "Seleccione el Código del Centro de Trabajo")
            '
            'TxtCodigo
            '
            Me.TxtCodigo.AcceptsReturn = False
            Me.TxtCodigo.AcceptsTab = False
            Me.TxtCodigo.AutoCompleteCustomSource = False
            Me.TxtCodigo.AutoCompleteMode = False
            Me.TxtCodigo.AutoCompleteSource = False
            Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
            Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCodigo.Lines = False
            Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
            Me.TxtCodigo.MaxLength = 10
            Me.TxtCodigo.Name = "TxtCodigo"
            Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtCodigo.ScrollBars = False
            Me.TxtCodigo.Size = New System.Drawing.Size(104, 20)
            Me.TxtCodigo.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código interno del parte de producción")
            '
            'LblCodigo
            '
            Me.LblCodigo.AutoSize = True
            Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCodigo.Location = New System.Drawing.Point(3, 0)
            Me.LblCodigo.Name = "LblCodigo"
            Me.LblCodigo.Size = New System.Drawing.Size(104, 18)
            Me.LblCodigo.TabIndex = 0
            Me.LblCodigo.Text = "Código"
            Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtFecha
            '
            Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
            Me.TxtFecha.DataBaseField = "Fecha"
            Me.TxtFecha.DateValue = Nothing
            Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtFecha.DropDownHeight = 1
            Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtFecha.IntegralHeight = False
            Me.TxtFecha.Location = New System.Drawing.Point(113, 21)
            Me.TxtFecha.Name = "TxtFecha"
            Me.TxtFecha.Size = New System.Drawing.Size(104, 21)
            Me.TxtFecha.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de Inicio del parte de producción")
            '
            'LblFecha
            '
            Me.LblFecha.AutoSize = True
            Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblFecha.Location = New System.Drawing.Point(113, 0)
            Me.LblFecha.Name = "LblFecha"
            Me.LblFecha.Size = New System.Drawing.Size(104, 18)
            Me.LblFecha.TabIndex = 2
            Me.LblFecha.Text = "Fecha"
            Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblCentro
            '
            Me.LblCentro.AutoSize = True
            Me.LblCentro.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCentro.Location = New System.Drawing.Point(542, 0)
            Me.LblCentro.Name = "LblCentro"
            Me.LblCentro.Size = New System.Drawing.Size(104, 18)
            Me.LblCentro.TabIndex = 9
            Me.LblCentro.Text = "Centro de Trabajo"
            Me.LblCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreCentro
            '
            Me.LblNombreCentro.AutoSize = True
            Me.LblNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreCentro.Location = New System.Drawing.Point(676, 0)
            Me.LblNombreCentro.Name = "LblNombreCentro"
            Me.LblNombreCentro.Size = New System.Drawing.Size(179, 18)
            Me.LblNombreCentro.TabIndex = 11
            Me.LblNombreCentro.Text = "Nombre"
            Me.LblNombreCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblOrdenProduccion
            '
            Me.LblOrdenProduccion.AutoSize = True
            Me.LblOrdenProduccion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblOrdenProduccion.Location = New System.Drawing.Point(223, 0)
            Me.LblOrdenProduccion.Name = "LblOrdenProduccion"
            Me.LblOrdenProduccion.Size = New System.Drawing.Size(104, 18)
            Me.LblOrdenProduccion.TabIndex = 4
            Me.LblOrdenProduccion.Text = "Orden Producción"
            Me.LblOrdenProduccion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNumeroPedido
            '
            Me.LblNumeroPedido.AutoSize = True
            Me.LblNumeroPedido.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNumeroPedido.Location = New System.Drawing.Point(357, 0)
            Me.LblNumeroPedido.Name = "LblNumeroPedido"
            Me.LblNumeroPedido.Size = New System.Drawing.Size(179, 18)
            Me.LblNumeroPedido.TabIndex = 6
            Me.LblNumeroPedido.Text = "Número Pedido"
            Me.LblNumeroPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblAlmacen
            '
            Me.LblAlmacen.AutoSize = True
            Me.LblAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblAlmacen.Location = New System.Drawing.Point(861, 0)
            Me.LblAlmacen.Name = "LblAlmacen"
            Me.LblAlmacen.Size = New System.Drawing.Size(74, 18)
            Me.LblAlmacen.TabIndex = 14
            Me.LblAlmacen.Text = "Almacén"
            Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreAlmacen
            '
            Me.LblNombreAlmacen.AutoSize = True
            Me.LblNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreAlmacen.Location = New System.Drawing.Point(965, 0)
            Me.LblNombreAlmacen.Name = "LblNombreAlmacen"
            Me.LblNombreAlmacen.Size = New System.Drawing.Size(181, 18)
            Me.LblNombreAlmacen.TabIndex = 16
            Me.LblNombreAlmacen.Text = "Nombre"
            Me.LblNombreAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'GroupDatosOrdenProduccion
            '
            Me.GroupDatosOrdenProduccion.Controls.Add(Me.Row02)
            Me.GroupDatosOrdenProduccion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GroupDatosOrdenProduccion.Location = New System.Drawing.Point(6, 51)
            Me.GroupDatosOrdenProduccion.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
            Me.GroupDatosOrdenProduccion.Name = "GroupDatosOrdenProduccion"
            Me.GroupDatosOrdenProduccion.Size = New System.Drawing.Size(1143, 160)
            Me.GroupDatosOrdenProduccion.TabIndex = 1
            Me.GroupDatosOrdenProduccion.TabStop = False
            Me.GroupDatosOrdenProduccion.Text = "Datos de la Orden de Producción"
            '
            'Row02
            '
            Me.Row02.ColumnCount = 4
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row02.Controls.Add(Me.LblCodCliente, 0, 0)
            Me.Row02.Controls.Add(Me.LblNombreCliente, 1, 0)
            Me.Row02.Controls.Add(Me.LblCodDelegacion, 2, 0)
            Me.Row02.Controls.Add(Me.LblNombreDelegacion, 3, 0)
            Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
            Me.Row02.Controls.Add(Me.TxtNombreCliente, 1, 1)
            Me.Row02.Controls.Add(Me.TxtDelegacion, 2, 1)
            Me.Row02.Controls.Add(Me.TxtNombreDelegacion, 3, 1)
            Me.Row02.Controls.Add(Me.LblObservacionesOrden, 0, 2)
            Me.Row02.Controls.Add(Me.TxtObservacionesOrdenProduccion, 0, 3)
            Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row02.Location = New System.Drawing.Point(3, 16)
            Me.Row02.Name = "Row02"
            Me.Row02.RowCount = 4
            Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row02.Size = New System.Drawing.Size(1137, 141)
            Me.Row02.TabIndex = 0
            '
            'LblCodCliente
            '
            Me.LblCodCliente.AutoSize = True
            Me.LblCodCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCodCliente.Location = New System.Drawing.Point(3, 0)
            Me.LblCodCliente.Name = "LblCodCliente"
            Me.LblCodCliente.Size = New System.Drawing.Size(104, 18)
            Me.LblCodCliente.TabIndex = 0
            Me.LblCodCliente.Text = "Código Cliente"
            Me.LblCodCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreCliente
            '
            Me.LblNombreCliente.AutoSize = True
            Me.LblNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreCliente.Location = New System.Drawing.Point(113, 0)
            Me.LblNombreCliente.Name = "LblNombreCliente"
            Me.LblNombreCliente.Size = New System.Drawing.Size(452, 18)
            Me.LblNombreCliente.TabIndex = 2
            Me.LblNombreCliente.Text = "Nombre Cliente"
            Me.LblNombreCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblCodDelegacion
            '
            Me.LblCodDelegacion.AutoSize = True
            Me.LblCodDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCodDelegacion.Location = New System.Drawing.Point(571, 0)
            Me.LblCodDelegacion.Name = "LblCodDelegacion"
            Me.LblCodDelegacion.Size = New System.Drawing.Size(104, 18)
            Me.LblCodDelegacion.TabIndex = 4
            Me.LblCodDelegacion.Text = "Código Delegación"
            Me.LblCodDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreDelegacion
            '
            Me.LblNombreDelegacion.AutoSize = True
            Me.LblNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreDelegacion.Location = New System.Drawing.Point(681, 0)
            Me.LblNombreDelegacion.Name = "LblNombreDelegacion"
            Me.LblNombreDelegacion.Size = New System.Drawing.Size(453, 18)
            Me.LblNombreDelegacion.TabIndex = 6
            Me.LblNombreDelegacion.Text = "Nombre Delegación"
            Me.LblNombreDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblObservacionesOrden
            '
            Me.LblObservacionesOrden.AutoSize = True
            Me.LblObservacionesOrden.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblObservacionesOrden.Location = New System.Drawing.Point(3, 42)
            Me.LblObservacionesOrden.Name = "LblObservacionesOrden"
            Me.LblObservacionesOrden.Size = New System.Drawing.Size(104, 18)
            Me.LblObservacionesOrden.TabIndex = 8
            Me.LblObservacionesOrden.Text = "Observaciones"
            Me.LblObservacionesOrden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Row03
            '
            Me.Row03.ColumnCount = 9
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
            Me.Row03.Controls.Add(Me.TxtHoraFinOp, 6, 1)
            Me.Row03.Controls.Add(Me.TxtHoraIniOp, 4, 1)
            Me.Row03.Controls.Add(Me.LblCosteHoraOperario, 8, 0)
            Me.Row03.Controls.Add(Me.LblHorasOperario, 7, 0)
            Me.Row03.Controls.Add(Me.LblFinOperario, 6, 0)
            Me.Row03.Controls.Add(Me.LblInicioOperario, 4, 0)
            Me.Row03.Controls.Add(Me.TxtCosteHoraOp, 8, 1)
            Me.Row03.Controls.Add(Me.TxtTiempoOp, 7, 1)
            Me.Row03.Controls.Add(Me.CmdSearchOperario, 1, 1)
            Me.Row03.Controls.Add(Me.LblOperario, 0, 0)
            Me.Row03.Controls.Add(Me.LblNombreOperario, 2, 0)
            Me.Row03.Controls.Add(Me.TxtOperario, 0, 1)
            Me.Row03.Controls.Add(Me.TxtNombreOperario, 2, 1)
            Me.Row03.Controls.Add(Me.TxtFechaIniOp, 3, 1)
            Me.Row03.Controls.Add(Me.TxtFechaFinOp, 5, 1)
            Me.Row03.Controls.Add(Me.LblFechaIniOp, 3, 0)
            Me.Row03.Controls.Add(Me.LblFechaFinOp, 5, 0)
            Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row03.Location = New System.Drawing.Point(3, 217)
            Me.Row03.Name = "Row03"
            Me.Row03.RowCount = 2
            Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row03.Size = New System.Drawing.Size(1149, 42)
            Me.Row03.TabIndex = 2
            '
            'TxtHoraFinOp
            '
            Me.TxtHoraFinOp.BackColor = System.Drawing.Color.Empty
            Me.TxtHoraFinOp.ContentType = Pribeza.WinForms.HourBoxContentType.Hour24
            Me.TxtHoraFinOp.DataBaseField = "FinOperario"
            Me.TxtHoraFinOp.DataBaseValue = Nothing
            Me.TxtHoraFinOp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtHoraFinOp.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtHoraFinOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtHoraFinOp.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtHoraFinOp.Location = New System.Drawing.Point(862, 21)
            Me.TxtHoraFinOp.MaxLength = 5
            Me.TxtHoraFinOp.Name = "TxtHoraFinOp"
            Me.TxtHoraFinOp.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtHoraFinOp.RelatedDatePicker = Me.TxtFechaFinOp
            Me.TxtHoraFinOp.Size = New System.Drawing.Size(94, 20)
            Me.TxtHoraFinOp.TabIndex = 12
            Me.MainToolTip.SetToolTip(Me.TxtHoraFinOp, "Hora en la que el Operario Finaliza el trabajo realizado")
            '
            'TxtFechaFinOp
            '
            Me.TxtFechaFinOp.BackColor = System.Drawing.SystemColors.Window
            Me.TxtFechaFinOp.DataBaseField = ""
            Me.TxtFechaFinOp.DateValue = Nothing
            Me.TxtFechaFinOp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtFechaFinOp.DropDownHeight = 1
            Me.TxtFechaFinOp.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtFechaFinOp.IntegralHeight = False
            Me.TxtFechaFinOp.Location = New System.Drawing.Point(762, 21)
            Me.TxtFechaFinOp.Name = "TxtFechaFinOp"
            Me.TxtFechaFinOp.Size = New System.Drawing.Size(94, 21)
            Me.TxtFechaFinOp.TabIndex = 10
            Me.MainToolTip.SetToolTip(Me.TxtFechaFinOp, "Fecha en la que el Operario Finaliza el trabajo realizado")
            '
            'TxtHoraIniOp
            '
            Me.TxtHoraIniOp.BackColor = System.Drawing.Color.Empty
            Me.TxtHoraIniOp.ContentType = Pribeza.WinForms.HourBoxContentType.Hour24
            Me.TxtHoraIniOp.DataBaseField = "InicioOperario"
            Me.TxtHoraIniOp.DataBaseValue = Nothing
            Me.TxtHoraIniOp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtHoraIniOp.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtHoraIniOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtHoraIniOp.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtHoraIniOp.Location = New System.Drawing.Point(662, 21)
            Me.TxtHoraIniOp.MaxLength = 5
            Me.TxtHoraIniOp.Name = "TxtHoraIniOp"
            Me.TxtHoraIniOp.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtHoraIniOp.RelatedDatePicker = Me.TxtFechaIniOp
            Me.TxtHoraIniOp.Size = New System.Drawing.Size(94, 20)
            Me.TxtHoraIniOp.TabIndex = 8
            Me.MainToolTip.SetToolTip(Me.TxtHoraIniOp, "Hora en la que el Operario inicia el trabajo realizado")
            '
            'TxtFechaIniOp
            '
            Me.TxtFechaIniOp.BackColor = System.Drawing.SystemColors.Window
            Me.TxtFechaIniOp.DataBaseField = ""
            Me.TxtFechaIniOp.DateValue = Nothing
            Me.TxtFechaIniOp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtFechaIniOp.DropDownHeight = 1
            Me.TxtFechaIniOp.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtFechaIniOp.IntegralHeight = False
            Me.TxtFechaIniOp.Location = New System.Drawing.Point(562, 21)
            Me.TxtFechaIniOp.Name = "TxtFechaIniOp"
            Me.TxtFechaIniOp.Size = New System.Drawing.Size(94, 21)
            Me.TxtFechaIniOp.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.TxtFechaIniOp, "Fecha en la que el Operario inicia el trabajo realizado")
            '
            'LblCosteHoraOperario
            '
            Me.LblCosteHoraOperario.AutoSize = True
            Me.LblCosteHoraOperario.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCosteHoraOperario.Location = New System.Drawing.Point(1057, 0)
            Me.LblCosteHoraOperario.Name = "LblCosteHoraOperario"
            Me.LblCosteHoraOperario.Size = New System.Drawing.Size(89, 18)
            Me.LblCosteHoraOperario.TabIndex = 15
            Me.LblCosteHoraOperario.Text = "Coste Hora Op."
            Me.LblCosteHoraOperario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblHorasOperario
            '
            Me.LblHorasOperario.AutoSize = True
            Me.LblHorasOperario.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblHorasOperario.Location = New System.Drawing.Point(962, 0)
            Me.LblHorasOperario.Name = "LblHorasOperario"
            Me.LblHorasOperario.Size = New System.Drawing.Size(89, 18)
            Me.LblHorasOperario.TabIndex = 13
            Me.LblHorasOperario.Text = "Tiempo"
            Me.LblHorasOperario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblFinOperario
            '
            Me.LblFinOperario.AutoSize = True
            Me.LblFinOperario.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblFinOperario.Location = New System.Drawing.Point(862, 0)
            Me.LblFinOperario.Name = "LblFinOperario"
            Me.LblFinOperario.Size = New System.Drawing.Size(94, 18)
            Me.LblFinOperario.TabIndex = 11
            Me.LblFinOperario.Text = "Hora Fin Op."
            Me.LblFinOperario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblInicioOperario
            '
            Me.LblInicioOperario.AutoSize = True
            Me.LblInicioOperario.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblInicioOperario.Location = New System.Drawing.Point(662, 0)
            Me.LblInicioOperario.Name = "LblInicioOperario"
            Me.LblInicioOperario.Size = New System.Drawing.Size(94, 18)
            Me.LblInicioOperario.TabIndex = 7
            Me.LblInicioOperario.Text = "Hora Inicio Op."
            Me.LblInicioOperario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtCosteHoraOp
            '
            Me.TxtCosteHoraOp.BackColor = System.Drawing.SystemColors.Control
            Me.TxtCosteHoraOp.DataBaseField = "CosteHoraOperario"
            Me.TxtCosteHoraOp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtCosteHoraOp.Decimals = CType(2, Byte)
            Me.TxtCosteHoraOp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCosteHoraOp.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtCosteHoraOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCosteHoraOp.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCosteHoraOp.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtCosteHoraOp.Location = New System.Drawing.Point(1057, 21)
            Me.TxtCosteHoraOp.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtCosteHoraOp.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtCosteHoraOp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtCosteHoraOp.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtCosteHoraOp.Name = "TxtCosteHoraOp"
            Me.TxtCosteHoraOp.ReadOnly = True
            Me.TxtCosteHoraOp.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtCosteHoraOp.Size = New System.Drawing.Size(89, 20)
            Me.TxtCosteHoraOp.TabIndex = 16
            Me.TxtCosteHoraOp.TabStop = False
            Me.TxtCosteHoraOp.Text = "0,00"
            Me.TxtCosteHoraOp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtCosteHoraOp, "Coste por hora del operario")
            Me.TxtCosteHoraOp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'TxtTiempoOp
            '
            Me.TxtTiempoOp.BackColor = System.Drawing.SystemColors.Control
            Me.TxtTiempoOp.DataBaseField = ""
            Me.TxtTiempoOp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtTiempoOp.Decimals = CType(2, Byte)
            Me.TxtTiempoOp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTiempoOp.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTiempoOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTiempoOp.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTiempoOp.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtTiempoOp.Location = New System.Drawing.Point(962, 21)
            Me.TxtTiempoOp.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtTiempoOp.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtTiempoOp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtTiempoOp.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtTiempoOp.Name = "TxtTiempoOp"
            Me.TxtTiempoOp.ReadOnly = True
            Me.TxtTiempoOp.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtTiempoOp.Size = New System.Drawing.Size(89, 20)
            Me.TxtTiempoOp.TabIndex = 14
            Me.TxtTiempoOp.TabStop = False
            Me.TxtTiempoOp.Text = "0,00"
            Me.TxtTiempoOp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtTiempoOp, "Tiempo empleado por el operario")
            Me.TxtTiempoOp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'CmdSearchOperario
            '
            Me.CmdSearchOperario.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchOperario.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdSearchOperario.Location = New System.Drawing.Point(111, 21)
            Me.CmdSearchOperario.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchOperario.Name = "CmdSearchOperario"
            Me.CmdSearchOperario.Size = New System.Drawing.Size(21, 18)
            Me.CmdSearchOperario.TabIndex = 3
            Me.CmdSearchOperario.TextBox = Me.TxtOperario
            Me.MainToolTip.SetToolTip(Me.CmdSearchOperario, "Seleccione el Código de operario")
            '
            'TxtOperario
            '
            Me.TxtOperario.AutoFill = True
            Me.TxtOperario.BackColor = System.Drawing.SystemColors.Control
            Me.TxtOperario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtOperario.DataBaseField = "Operario"
            Me.TxtOperario.DataBaseValue = ""
            Me.TxtOperario.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtOperario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtOperario.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtOperario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtOperario.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtOperario.Location = New System.Drawing.Point(3, 21)
            Me.TxtOperario.MaxLength = 6
            Me.TxtOperario.Name = "TxtOperario"
            Me.TxtOperario.ReadOnlyBackColor = System.Drawing.Color.Khaki
            FieldRelation18.FieldName = "Nombre"
            FieldRelation18.RelatedControl = Me.TxtNombreOperario
            Me.TxtOperario.RelatedFields.Add(FieldRelation18)
            Me.TxtOperario.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Otros.FrmOperarios)
            Me.TxtOperario.RelatedTable = Me.TOperarios
            Me.TxtOperario.Size = New System.Drawing.Size(104, 20)
            Me.TxtOperario.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtOperario, "Operario que realiza la producción")
            Me.TOperarios.MaxIdLenght = CType(6, Byte)
            Me.TOperarios.QuickMaxRegisters = CType(30, Short)
            Me.TOperarios.TableName = "Operarios"
            '
            'LblOperario
            '
            Me.LblOperario.AutoSize = True
            Me.LblOperario.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblOperario.Location = New System.Drawing.Point(3, 0)
            Me.LblOperario.Name = "LblOperario"
            Me.LblOperario.Size = New System.Drawing.Size(104, 18)
            Me.LblOperario.TabIndex = 0
            Me.LblOperario.Text = "Operario"
            Me.LblOperario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreOperario
            '
            Me.LblNombreOperario.AutoSize = True
            Me.LblNombreOperario.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreOperario.Location = New System.Drawing.Point(137, 0)
            Me.LblNombreOperario.Name = "LblNombreOperario"
            Me.LblNombreOperario.Size = New System.Drawing.Size(419, 18)
            Me.LblNombreOperario.TabIndex = 2
            Me.LblNombreOperario.Text = "Nombre del Operario"
            Me.LblNombreOperario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblFechaIniOp
            '
            Me.LblFechaIniOp.AutoSize = True
            Me.LblFechaIniOp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblFechaIniOp.Location = New System.Drawing.Point(562, 0)
            Me.LblFechaIniOp.Name = "LblFechaIniOp"
            Me.LblFechaIniOp.Size = New System.Drawing.Size(94, 18)
            Me.LblFechaIniOp.TabIndex = 5
            Me.LblFechaIniOp.Text = "Fecha Inicio Op."
            Me.LblFechaIniOp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.MainToolTip.SetToolTip(Me.LblFechaIniOp, "Fecha de inicio del trabajo del operador")
            '
            'LblFechaFinOp
            '
            Me.LblFechaFinOp.AutoSize = True
            Me.LblFechaFinOp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblFechaFinOp.Location = New System.Drawing.Point(762, 0)
            Me.LblFechaFinOp.Name = "LblFechaFinOp"
            Me.LblFechaFinOp.Size = New System.Drawing.Size(94, 18)
            Me.LblFechaFinOp.TabIndex = 9
            Me.LblFechaFinOp.Text = "Fecha Fin Op."
            Me.LblFechaFinOp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Row04
            '
            Me.Row04.ColumnCount = 9
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
            Me.Row04.Controls.Add(Me.TxtHoraFinMaq, 6, 1)
            Me.Row04.Controls.Add(Me.TxtHoraIniMaq, 4, 1)
            Me.Row04.Controls.Add(Me.TxtCosteHoraMaq, 8, 1)
            Me.Row04.Controls.Add(Me.LblCosteMaquina, 8, 0)
            Me.Row04.Controls.Add(Me.TxtTiempoMaq, 7, 1)
            Me.Row04.Controls.Add(Me.LblHorasMaquina, 7, 0)
            Me.Row04.Controls.Add(Me.LblFinMaquina, 6, 0)
            Me.Row04.Controls.Add(Me.LblInicioMaquina, 4, 0)
            Me.Row04.Controls.Add(Me.CmdSearchMaquina, 1, 1)
            Me.Row04.Controls.Add(Me.LblMaquina, 0, 0)
            Me.Row04.Controls.Add(Me.LblNombreMaquina, 2, 0)
            Me.Row04.Controls.Add(Me.TxtMaquina, 0, 1)
            Me.Row04.Controls.Add(Me.TxtNombreMaquina, 2, 1)
            Me.Row04.Controls.Add(Me.TxtFechaIniMaq, 3, 1)
            Me.Row04.Controls.Add(Me.TxtFechaFinMaq, 5, 1)
            Me.Row04.Controls.Add(Me.LblFechaIniMaq, 3, 0)
            Me.Row04.Controls.Add(Me.LblFechaFinMaq, 5, 0)
            Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row04.Location = New System.Drawing.Point(3, 265)
            Me.Row04.Name = "Row04"
            Me.Row04.RowCount = 2
            Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row04.Size = New System.Drawing.Size(1149, 42)
            Me.Row04.TabIndex = 3
            '
            'TxtHoraFinMaq
            '
            Me.TxtHoraFinMaq.BackColor = System.Drawing.Color.Empty
            Me.TxtHoraFinMaq.ContentType = Pribeza.WinForms.HourBoxContentType.Hour24
            Me.TxtHoraFinMaq.DataBaseField = "FinMaquina"
            Me.TxtHoraFinMaq.DataBaseValue = Nothing
            Me.TxtHoraFinMaq.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtHoraFinMaq.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtHoraFinMaq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtHoraFinMaq.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtHoraFinMaq.Location = New System.Drawing.Point(862, 21)
            Me.TxtHoraFinMaq.MaxLength = 5
            Me.TxtHoraFinMaq.Name = "TxtHoraFinMaq"
            Me.TxtHoraFinMaq.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtHoraFinMaq.RelatedDatePicker = Me.TxtFechaFinMaq
            Me.TxtHoraFinMaq.Size = New System.Drawing.Size(94, 20)
            Me.TxtHoraFinMaq.TabIndex = 12
            Me.MainToolTip.SetToolTip(Me.TxtHoraFinMaq, "Hora en la que la máquina finaliza el trabajo realizado")
            '
            'TxtFechaFinMaq
            '
            Me.TxtFechaFinMaq.BackColor = System.Drawing.SystemColors.Window
            Me.TxtFechaFinMaq.DataBaseField = ""
            Me.TxtFechaFinMaq.DateValue = Nothing
            Me.TxtFechaFinMaq.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtFechaFinMaq.DropDownHeight = 1
            Me.TxtFechaFinMaq.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtFechaFinMaq.IntegralHeight = False
            Me.TxtFechaFinMaq.Location = New System.Drawing.Point(762, 21)
            Me.TxtFechaFinMaq.Name = "TxtFechaFinMaq"
            Me.TxtFechaFinMaq.Size = New System.Drawing.Size(94, 21)
            Me.TxtFechaFinMaq.TabIndex = 10
            Me.MainToolTip.SetToolTip(Me.TxtFechaFinMaq, "Fecha en la que la máquina Finaliza el trabajo realizado")
            '
            'TxtHoraIniMaq
            '
            Me.TxtHoraIniMaq.BackColor = System.Drawing.Color.Empty
            Me.TxtHoraIniMaq.ContentType = Pribeza.WinForms.HourBoxContentType.Hour24
            Me.TxtHoraIniMaq.DataBaseField = "InicioMaquina"
            Me.TxtHoraIniMaq.DataBaseValue = Nothing
            Me.TxtHoraIniMaq.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtHoraIniMaq.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtHoraIniMaq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtHoraIniMaq.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtHoraIniMaq.Location = New System.Drawing.Point(662, 21)
            Me.TxtHoraIniMaq.MaxLength = 5
            Me.TxtHoraIniMaq.Name = "TxtHoraIniMaq"
            Me.TxtHoraIniMaq.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtHoraIniMaq.RelatedDatePicker = Me.TxtFechaIniMaq
            Me.TxtHoraIniMaq.Size = New System.Drawing.Size(94, 20)
            Me.TxtHoraIniMaq.TabIndex = 8
            Me.MainToolTip.SetToolTip(Me.TxtHoraIniMaq, "Hora en la que la máquina inicia el trabajo realizado")
            '
            'TxtFechaIniMaq
            '
            Me.TxtFechaIniMaq.BackColor = System.Drawing.SystemColors.Window
            Me.TxtFechaIniMaq.DataBaseField = ""
            Me.TxtFechaIniMaq.DateValue = Nothing
            Me.TxtFechaIniMaq.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtFechaIniMaq.DropDownHeight = 1
            Me.TxtFechaIniMaq.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtFechaIniMaq.IntegralHeight = False
            Me.TxtFechaIniMaq.Location = New System.Drawing.Point(562, 21)
            Me.TxtFechaIniMaq.Name = "TxtFechaIniMaq"
            Me.TxtFechaIniMaq.Size = New System.Drawing.Size(94, 21)
            Me.TxtFechaIniMaq.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.TxtFechaIniMaq, "Fecha en la que la máquina inicia el trabajo realizado")
            '
            'TxtCosteHoraMaq
            '
            Me.TxtCosteHoraMaq.BackColor = System.Drawing.SystemColors.Control
            Me.TxtCosteHoraMaq.DataBaseField = "CosteHoraMaquina"
            Me.TxtCosteHoraMaq.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtCosteHoraMaq.Decimals = CType(2, Byte)
            Me.TxtCosteHoraMaq.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCosteHoraMaq.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtCosteHoraMaq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCosteHoraMaq.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCosteHoraMaq.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtCosteHoraMaq.Location = New System.Drawing.Point(1057, 21)
            Me.TxtCosteHoraMaq.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtCosteHoraMaq.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtCosteHoraMaq.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtCosteHoraMaq.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtCosteHoraMaq.Name = "TxtCosteHoraMaq"
            Me.TxtCosteHoraMaq.ReadOnly = True
            Me.TxtCosteHoraMaq.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtCosteHoraMaq.Size = New System.Drawing.Size(89, 20)
            Me.TxtCosteHoraMaq.TabIndex = 16
            Me.TxtCosteHoraMaq.TabStop = False
            Me.TxtCosteHoraMaq.Text = "0,00"
            Me.TxtCosteHoraMaq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtCosteHoraMaq, "Coste de hora de la máquina")
            Me.TxtCosteHoraMaq.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LblCosteMaquina
            '
            Me.LblCosteMaquina.AutoSize = True
            Me.LblCosteMaquina.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCosteMaquina.Location = New System.Drawing.Point(1057, 0)
            Me.LblCosteMaquina.Name = "LblCosteMaquina"
            Me.LblCosteMaquina.Size = New System.Drawing.Size(89, 18)
            Me.LblCosteMaquina.TabIndex = 15
            Me.LblCosteMaquina.Text = "Coste Hora Maq."
            Me.LblCosteMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTiempoMaq
            '
            Me.TxtTiempoMaq.BackColor = System.Drawing.SystemColors.Control
            Me.TxtTiempoMaq.DataBaseField = ""
            Me.TxtTiempoMaq.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtTiempoMaq.Decimals = CType(2, Byte)
            Me.TxtTiempoMaq.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTiempoMaq.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTiempoMaq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTiempoMaq.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTiempoMaq.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtTiempoMaq.Location = New System.Drawing.Point(962, 21)
            Me.TxtTiempoMaq.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtTiempoMaq.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtTiempoMaq.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtTiempoMaq.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtTiempoMaq.Name = "TxtTiempoMaq"
            Me.TxtTiempoMaq.ReadOnly = True
            Me.TxtTiempoMaq.ReadOnlyBackColor = System.Drawing.Color.Khaki
        End Sub

    End Class

End Namespace
