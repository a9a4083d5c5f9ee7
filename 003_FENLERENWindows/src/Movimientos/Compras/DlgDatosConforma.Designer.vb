Namespace Movimientos.Compras
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatosConforma
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatosConforma))
        Me.ChkDeducible = New Pribeza.WinForms.CheckBox()
        Me.ChkContabilizar = New Pribeza.WinForms.CheckBox()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos()
        Me.TFacturasRecibidas = New FENLEREN.Data.Movimientos.Contabilidad.FacturasRecibidas()
        Me.WarningProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmbTipoFactura = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TDetalleFactRecb = New FENLEREN.Data.Movimientos.Contabilidad.DetalleFactRecb()
        Me.TConformacion = New FENLEREN.Data.Movimientos.Contabilidad.Conformacion()
        Me.TxtFechaContable = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaOperacion = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblFechaContable = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFechaFra = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblFechaOperacion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDocumento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtComentario = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDocumento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblComentario = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaFra = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoFactura = New FENLEREN.Windows.BaseControls.Label()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChkDeducible
        '
        Me.ChkDeducible.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkDeducible.AutoSize = True
        Me.ChkDeducible.Checked = True
        Me.ChkDeducible.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDeducible.DataBaseField = Nothing
        Me.ChkDeducible.DataBaseValue = CType(True, Object)
        Me.ChkDeducible.Location = New System.Drawing.Point(15, 94)
        Me.ChkDeducible.Name = "ChkDeducible"
        Me.ChkDeducible.Size = New System.Drawing.Size(94, 17)
        Me.ChkDeducible.TabIndex = 7
        Me.ChkDeducible.TabStop = False
        Me.ChkDeducible.Text = "IVA &Deducible"
        Me.ChkDeducible.UseVisualStyleBackColor = True
        '
        'ChkContabilizar
        '
        Me.ChkContabilizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkContabilizar.AutoSize = True
        Me.ChkContabilizar.Checked = True
        Me.ChkContabilizar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkContabilizar.DataBaseField = Nothing
        Me.ChkContabilizar.DataBaseValue = CType(True, Object)
        Me.ChkContabilizar.Location = New System.Drawing.Point(115, 94)
        Me.ChkContabilizar.Name = "ChkContabilizar"
        Me.ChkContabilizar.Size = New System.Drawing.Size(119, 17)
        Me.ChkContabilizar.TabIndex = 8
        Me.ChkContabilizar.TabStop = False
        Me.ChkContabilizar.Text = "&Contabilizar Factura"
        Me.ChkContabilizar.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(507, 94)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(95, 26)
        Me.CmdCancel.TabIndex = 10
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(406, 94)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(95, 26)
        Me.CmdAccept.TabIndex = 9
        Me.CmdAccept.Text = "&Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'TAsientos
        '
        Me.TAsientos.MaxIdLenght = CType(6, Byte)
        Me.TAsientos.QuickMaxRegisters = CType(30, Short)
        Me.TAsientos.TableName = "Asientos"
        '
        'TFacturasRecibidas
        '
        Me.TFacturasRecibidas.MaxIdLenght = CType(6, Byte)
        Me.TFacturasRecibidas.PrTelefonos = ""
        Me.TFacturasRecibidas.QuickMaxRegisters = CType(30, Short)
        Me.TFacturasRecibidas.TableName = "FacturasRecibidas"
        '
        'WarningProvider
        '
        Me.WarningProvider.ContainerControl = Me
        Me.WarningProvider.Icon = CType(resources.GetObject("WarningProvider.Icon"), System.Drawing.Icon)
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'MainToolTip
        '
        Me.MainToolTip.IsBalloon = True
        Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.MainToolTip.ToolTipTitle = "Información"
        '
        'CmbTipoFactura
        '
        Me.CmbTipoFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTipoFactura.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoFactura.ContentType = Pribeza.WinForms.DbContentType.Integer
        Me.CmbTipoFactura.DataBaseField = "TipoFactura"
        Me.CmbTipoFactura.DataBaseValue = CType(-1, Object)
        Me.CmbTipoFactura.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoFactura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoFactura.ItemHeight = 14
        Me.CmbTipoFactura.Items.AddRange(New Object() {"Factura Recibida", "Bienes de Inversión", "Factura de Alquileres", "Inversión del sujeto pasivo", "Factura Recitificativa"})
        Me.CmbTipoFactura.Location = New System.Drawing.Point(354, 66)
        Me.CmbTipoFactura.Name = "CmbTipoFactura"
        Me.CmbTipoFactura.RelatedForm = Nothing
        Me.CmbTipoFactura.Size = New System.Drawing.Size(121, 20)
        Me.CmbTipoFactura.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CmbTipoFactura, "Indica el tipo de factura")
        '
        'TDetalleFactRecb
        '
        Me.TDetalleFactRecb.MaxIdLenght = CType(10, Byte)
        Me.TDetalleFactRecb.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleFactRecb.TableName = "DetalleFacturasRecibidas"
        '
        'TConformacion
        '
        Me.TConformacion.MaxIdLenght = CType(10, Byte)
        Me.TConformacion.QuickMaxRegisters = CType(30, Short)
        Me.TConformacion.TableName = "Conformacion"
        '
        'TxtFechaContable
        '
        Me.TxtFechaContable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFechaContable.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaContable.DataBaseField = Nothing
        Me.TxtFechaContable.DateValue = Nothing
        Me.TxtFechaContable.DropDownHeight = 1
        Me.TxtFechaContable.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaContable.IntegralHeight = False
        Me.TxtFechaContable.IsRequired = True
        Me.TxtFechaContable.Location = New System.Drawing.Point(481, 25)
        Me.TxtFechaContable.Name = "TxtFechaContable"
        Me.TxtFechaContable.Size = New System.Drawing.Size(121, 21)
        Me.TxtFechaContable.TabIndex = 3
        '
        'TxtFechaOperacion
        '
        Me.TxtFechaOperacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFechaOperacion.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaOperacion.DataBaseField = Nothing
        Me.TxtFechaOperacion.DateValue = Nothing
        Me.TxtFechaOperacion.DropDownHeight = 1
        Me.TxtFechaOperacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaOperacion.IntegralHeight = False
        Me.TxtFechaOperacion.IsRequired = True
        Me.TxtFechaOperacion.Location = New System.Drawing.Point(354, 25)
        Me.TxtFechaOperacion.Name = "TxtFechaOperacion"
        Me.TxtFechaOperacion.Size = New System.Drawing.Size(121, 21)
        Me.TxtFechaOperacion.TabIndex = 2
        '
        'LblFechaContable
        '
        Me.LblFechaContable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFechaContable.AutoSize = True
        Me.LblFechaContable.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaContable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaContable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaContable.Location = New System.Drawing.Point(481, 8)
        Me.LblFechaContable.Name = "LblFechaContable"
        Me.LblFechaContable.Size = New System.Drawing.Size(82, 13)
        Me.LblFechaContable.TabIndex = 6
        Me.LblFechaContable.Text = "Fecha Contable"
        Me.LblFechaContable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaFra
        '
        Me.TxtFechaFra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFechaFra.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaFra.DataBaseField = Nothing
        Me.TxtFechaFra.DateValue = Nothing
        Me.TxtFechaFra.DropDownHeight = 1
        Me.TxtFechaFra.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaFra.IntegralHeight = False
        Me.TxtFechaFra.IsRequired = True
        Me.TxtFechaFra.Location = New System.Drawing.Point(227, 25)
        Me.TxtFechaFra.Name = "TxtFechaFra"
        Me.TxtFechaFra.Size = New System.Drawing.Size(121, 21)
        Me.TxtFechaFra.TabIndex = 1
        '
        'LblFechaOperacion
        '
        Me.LblFechaOperacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFechaOperacion.AutoSize = True
        Me.LblFechaOperacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaOperacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaOperacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaOperacion.Location = New System.Drawing.Point(354, 8)
        Me.LblFechaOperacion.Name = "LblFechaOperacion"
        Me.LblFechaOperacion.Size = New System.Drawing.Size(89, 13)
        Me.LblFechaOperacion.TabIndex = 4
        Me.LblFechaOperacion.Text = "Fecha Operación"
        Me.LblFechaOperacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDocumento
        '
        Me.TxtDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDocumento.DataBaseField = Nothing
        Me.TxtDocumento.DataBaseValue = ""
        Me.TxtDocumento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDocumento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDocumento.Location = New System.Drawing.Point(481, 66)
        Me.TxtDocumento.MaxLength = 10
        Me.TxtDocumento.Name = "TxtDocumento"
        Me.TxtDocumento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDocumento.RelatedForm = Nothing
        Me.TxtDocumento.RelatedTable = Nothing
        Me.TxtDocumento.Size = New System.Drawing.Size(121, 20)
        Me.TxtDocumento.TabIndex = 6
        '
        'TxtComentario
        '
        Me.TxtComentario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtComentario.BackColor = System.Drawing.SystemColors.Control
        Me.TxtComentario.DataBaseField = Nothing
        Me.TxtComentario.DataBaseValue = ""
        Me.TxtComentario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentario.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentario.Location = New System.Drawing.Point(15, 66)
        Me.TxtComentario.MaxLength = 200
        Me.TxtComentario.Name = "TxtComentario"
        Me.TxtComentario.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtComentario.RelatedForm = Nothing
        Me.TxtComentario.RelatedTable = Nothing
        Me.TxtComentario.Size = New System.Drawing.Size(333, 20)
        Me.TxtComentario.TabIndex = 4
        '
        'LblDocumento
        '
        Me.LblDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDocumento.AutoSize = True
        Me.LblDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.LblDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDocumento.Location = New System.Drawing.Point(481, 50)
        Me.LblDocumento.Name = "LblDocumento"
        Me.LblDocumento.Size = New System.Drawing.Size(117, 13)
        Me.LblDocumento.TabIndex = 10
        Me.LblDocumento.Text = "Número de Documento"
        Me.LblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFactura
        '
        Me.TxtFactura.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFactura.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFactura.DataBaseField = Nothing
        Me.TxtFactura.DataBaseValue = ""
        Me.TxtFactura.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactura.IsRequired = True
        Me.TxtFactura.Location = New System.Drawing.Point(15, 25)
        Me.TxtFactura.MaxLength = 32
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFactura.RelatedForm = Nothing
        Me.TxtFactura.RelatedTable = Nothing
        Me.TxtFactura.Size = New System.Drawing.Size(206, 20)
        Me.TxtFactura.TabIndex = 0
        '
        'LblComentario
        '
        Me.LblComentario.AutoSize = True
        Me.LblComentario.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentario.Location = New System.Drawing.Point(15, 50)
        Me.LblComentario.Name = "LblComentario"
        Me.LblComentario.Size = New System.Drawing.Size(60, 13)
        Me.LblComentario.TabIndex = 8
        Me.LblComentario.Text = "Comentario"
        Me.LblComentario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaFra
        '
        Me.LblFechaFra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFechaFra.AutoSize = True
        Me.LblFechaFra.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaFra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaFra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaFra.Location = New System.Drawing.Point(227, 8)
        Me.LblFechaFra.Name = "LblFechaFra"
        Me.LblFechaFra.Size = New System.Drawing.Size(91, 13)
        Me.LblFechaFra.TabIndex = 2
        Me.LblFechaFra.Text = "Fecha de Factura"
        Me.LblFechaFra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFactura
        '
        Me.LblFactura.AutoSize = True
        Me.LblFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactura.Location = New System.Drawing.Point(15, 8)
        Me.LblFactura.Name = "LblFactura"
        Me.LblFactura.Size = New System.Drawing.Size(98, 13)
        Me.LblFactura.TabIndex = 0
        Me.LblFactura.Text = "Número de Factura"
        Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoFactura
        '
        Me.LblTipoFactura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTipoFactura.AutoSize = True
        Me.LblTipoFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoFactura.Location = New System.Drawing.Point(351, 50)
        Me.LblTipoFactura.Name = "LblTipoFactura"
        Me.LblTipoFactura.Size = New System.Drawing.Size(82, 13)
        Me.LblTipoFactura.TabIndex = 14
        Me.LblTipoFactura.Text = "Tipo de Factura"
        Me.LblTipoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DlgDatosConforma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 132)
        Me.Controls.Add(Me.LblTipoFactura)
        Me.Controls.Add(Me.CmbTipoFactura)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.ChkContabilizar)
        Me.Controls.Add(Me.ChkDeducible)
        Me.Controls.Add(Me.TxtFechaContable)
        Me.Controls.Add(Me.TxtFechaOperacion)
        Me.Controls.Add(Me.LblFechaContable)
        Me.Controls.Add(Me.TxtFechaFra)
        Me.Controls.Add(Me.LblFechaOperacion)
        Me.Controls.Add(Me.TxtDocumento)
        Me.Controls.Add(Me.TxtComentario)
        Me.Controls.Add(Me.LblDocumento)
        Me.Controls.Add(Me.TxtFactura)
        Me.Controls.Add(Me.LblComentario)
        Me.Controls.Add(Me.LblFechaFra)
        Me.Controls.Add(Me.LblFactura)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDatosConforma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos de Factura Recibida"
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblFactura As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFactura As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtFechaFra As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblFechaFra As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFechaOperacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFechaOperacion As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblFechaContable As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFechaContable As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblComentario As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtComentario As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblDocumento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDocumento As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents ChkDeducible As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkContabilizar As Pribeza.WinForms.CheckBox
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents TAsientos As FENLEREN.Data.Movimientos.Contabilidad.Asientos
    Friend WithEvents TFacturasRecibidas As FENLEREN.Data.Movimientos.Contabilidad.FacturasRecibidas
    Public WithEvents WarningProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TDetalleFactRecb As FENLEREN.Data.Movimientos.Contabilidad.DetalleFactRecb
    Friend WithEvents TConformacion As FENLEREN.Data.Movimientos.Contabilidad.Conformacion
    Friend WithEvents LblTipoFactura As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoFactura As FENLEREN.Windows.BaseControls.ComboBox
End Class
End Namespace
