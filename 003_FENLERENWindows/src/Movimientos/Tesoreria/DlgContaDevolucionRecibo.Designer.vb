Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgContaDevolucionRecibo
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
        Me.components = New System.ComponentModel.Container
        Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem
        Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgContaDevolucionRecibo))
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdAccept = New System.Windows.Forms.Button
        Me.WarningProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.RbgContabilizarGastos = New Pribeza.WinForms.RadioBoxGroup
        Me.TxtCuenta = New FENLEREN.Windows.BaseControls.TextBox
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC
        Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker
        Me.TxtDocumento = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblDocumento = New FENLEREN.Windows.BaseControls.Label
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchCuenta = New Pribeza.WinForms.SearchButton
        Me.LblCuenta = New FENLEREN.Windows.BaseControls.Label
        Me.Tdevolucion = New FENLEREN.Data.Movimientos.Tesoreria.DevolucionesRecibosCobro
        Me.TReciboDevuelto = New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
        Me.TNuestrosBancos = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
        Me.TDetalleEntregas = New FENLEREN.Data.Movimientos.Tesoreria.DetalleEntregas
        Me.TRemesas = New FENLEREN.Data.Movimientos.Tesoreria.Remesas
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(314, 77)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(95, 26)
        Me.CmdCancel.TabIndex = 9
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(213, 77)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(95, 26)
        Me.CmdAccept.TabIndex = 8
        Me.CmdAccept.Text = "&Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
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
        'RbgContabilizarGastos
        '
        Me.RbgContabilizarGastos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbgContabilizarGastos.DataBaseField = "TipoCtaRemesas"
        RadioBoxGroupItem1.Enabled = True
        RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Text = "No"
        RadioBoxGroupItem2.Enabled = True
        RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem2.Text = "Si"
        Me.RbgContabilizarGastos.Items.Add(RadioBoxGroupItem1)
        Me.RbgContabilizarGastos.Items.Add(RadioBoxGroupItem2)
        Me.RbgContabilizarGastos.Location = New System.Drawing.Point(12, 52)
        Me.RbgContabilizarGastos.Name = "RbgContabilizarGastos"
        Me.RbgContabilizarGastos.SelectedIndex = 0
        Me.RbgContabilizarGastos.Size = New System.Drawing.Size(113, 50)
        Me.RbgContabilizarGastos.TabIndex = 13
        Me.RbgContabilizarGastos.TabStop = False
        Me.RbgContabilizarGastos.Text = "¿Contabilizar Gastos?"
        Me.MainToolTip.SetToolTip(Me.RbgContabilizarGastos, "Indica si se contabilizarán los gastos en el asiento")
        '
        'TxtCuenta
        '
        Me.TxtCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCuenta.DataBaseField = Nothing
        Me.TxtCuenta.DataBaseValue = ""
        Me.TxtCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCuenta.Location = New System.Drawing.Point(258, 25)
        Me.TxtCuenta.MaxLength = 0
        Me.TxtCuenta.Name = "TxtCuenta"
        Me.TxtCuenta.ReadOnly = True
        Me.TxtCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCuenta.RelatedTable = Me.TPgc
        Me.TxtCuenta.Size = New System.Drawing.Size(127, 20)
        Me.TxtCuenta.TabIndex = 11
        Me.TxtCuenta.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCuenta, "Cuenta a la que irán los gastos, si no van cobrados al cliente")
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.QuickMaxRegisters = CType(30, Short)
        Me.TPgc.TableName = "PGC"
        '
        'TAsientos
        '
        Me.TAsientos.MaxIdLenght = CType(6, Byte)
        Me.TAsientos.QuickMaxRegisters = CType(30, Short)
        Me.TAsientos.TableName = "Asientos"
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(15, 25)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(110, 21)
        Me.TxtFecha.TabIndex = 1
        '
        'TxtDocumento
        '
        Me.TxtDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDocumento.DataBaseField = Nothing
        Me.TxtDocumento.DataBaseValue = ""
        Me.TxtDocumento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDocumento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDocumento.Location = New System.Drawing.Point(131, 25)
        Me.TxtDocumento.MaxLength = 10
        Me.TxtDocumento.Name = "TxtDocumento"
        Me.TxtDocumento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDocumento.RelatedForm = Nothing
        Me.TxtDocumento.RelatedTable = Nothing
        Me.TxtDocumento.Size = New System.Drawing.Size(121, 20)
        Me.TxtDocumento.TabIndex = 3
        '
        'LblDocumento
        '
        Me.LblDocumento.AutoSize = True
        Me.LblDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.LblDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDocumento.Location = New System.Drawing.Point(132, 8)
        Me.LblDocumento.Name = "LblDocumento"
        Me.LblDocumento.Size = New System.Drawing.Size(117, 13)
        Me.LblDocumento.TabIndex = 2
        Me.LblDocumento.Text = "Número de Documento"
        Me.LblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(12, 8)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(90, 13)
        Me.LblFecha.TabIndex = 0
        Me.LblFecha.Text = "Fecha de Asiento"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchCuenta
        '
        Me.CmdSearchCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSearchCuenta.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchCuenta.Location = New System.Drawing.Point(389, 26)
        Me.CmdSearchCuenta.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchCuenta.Name = "CmdSearchCuenta"
        Me.CmdSearchCuenta.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCuenta.TabIndex = 12
        Me.CmdSearchCuenta.Text = "SearchButton1"
        Me.CmdSearchCuenta.TextBox = Me.TxtCuenta
        '
        'LblCuenta
        '
        Me.LblCuenta.AutoSize = True
        Me.LblCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuenta.Location = New System.Drawing.Point(255, 8)
        Me.LblCuenta.Name = "LblCuenta"
        Me.LblCuenta.Size = New System.Drawing.Size(116, 13)
        Me.LblCuenta.TabIndex = 10
        Me.LblCuenta.Text = "Contrapartida ""Gastos"""
        Me.LblCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tdevolucion
        '
        Me.Tdevolucion.MaxIdLenght = CType(10, Byte)
        Me.Tdevolucion.QuickMaxRegisters = CType(30, Short)
        Me.Tdevolucion.TableName = "DevolucionesRecibosCobro"
        '
        'TReciboDevuelto
        '
        Me.TReciboDevuelto.MaxIdLenght = CType(10, Byte)
        Me.TReciboDevuelto.QuickMaxRegisters = CType(30, Short)
        Me.TReciboDevuelto.TableName = "RecibosCobro"
        '
        'TNuestrosBancos
        '
        Me.TNuestrosBancos.MaxIdLenght = CType(4, Byte)
        Me.TNuestrosBancos.QuickMaxRegisters = CType(30, Short)
        Me.TNuestrosBancos.TableName = "Bancos"
        '
        'TDetalleEntregas
        '
        Me.TDetalleEntregas.MaxIdLenght = CType(10, Byte)
        Me.TDetalleEntregas.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleEntregas.TableName = "DetalleEntregas"
        '
        'TRemesas
        '
        Me.TRemesas.MaxIdLenght = CType(8, Byte)
        Me.TRemesas.QuickMaxRegisters = CType(30, Short)
        Me.TRemesas.TableName = "Remesas"
        '
        'DlgContaDevolucionRecibo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(421, 115)
        Me.Controls.Add(Me.RbgContabilizarGastos)
        Me.Controls.Add(Me.CmdSearchCuenta)
        Me.Controls.Add(Me.TxtCuenta)
        Me.Controls.Add(Me.LblCuenta)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtDocumento)
        Me.Controls.Add(Me.LblDocumento)
        Me.Controls.Add(Me.LblFecha)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgContaDevolucionRecibo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contabilizar Devolucion"
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDocumento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDocumento As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Public WithEvents WarningProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TAsientos As FENLEREN.Data.Movimientos.Contabilidad.Asientos
    Friend WithEvents CmdSearchCuenta As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCuenta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCuenta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents RbgContabilizarGastos As Pribeza.WinForms.RadioBoxGroup
    Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents Tdevolucion As FENLEREN.Data.Movimientos.Tesoreria.DevolucionesRecibosCobro
    Friend WithEvents TReciboDevuelto As FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
    Friend WithEvents TNuestrosBancos As FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
    Friend WithEvents TDetalleEntregas As FENLEREN.Data.Movimientos.Tesoreria.DetalleEntregas
    Friend WithEvents TRemesas As FENLEREN.Data.Movimientos.Tesoreria.Remesas
End Class
End Namespace
