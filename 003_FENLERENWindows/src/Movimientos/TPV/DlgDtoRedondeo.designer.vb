Namespace Movimientos.TPV
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDtoRedondeo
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
        Me.LblBase = New FENLEREN.Windows.BaseControls.Label
        Me.TxtBase = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtRedondeo = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtResultadoDtos = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtDto = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblDto = New FENLEREN.Windows.BaseControls.Label
        Me.LblRedondeo = New FENLEREN.Windows.BaseControls.Label
        Me.LblResultadoDtos = New FENLEREN.Windows.BaseControls.Label
        Me.CmdOk = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.TxtPuntosDisponibles = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblPuntosDisponibles = New FENLEREN.Windows.BaseControls.Label
        Me.TxtEurosDisponibles = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblEurosDisponibles = New FENLEREN.Windows.BaseControls.Label
        Me.TxtPuntosAConsumir = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblPuntosAConsumir = New FENLEREN.Windows.BaseControls.Label
        Me.LblEurosAConsumir = New FENLEREN.Windows.BaseControls.Label
        Me.TxtEurosAConsumir = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.GbDtoGral = New System.Windows.Forms.GroupBox
        Me.GbPuntos = New System.Windows.Forms.GroupBox
        Me.LblTotalTicket = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTotalTicket = New FENLEREN.Windows.BaseControls.NumericTextBox
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbDtoGral.SuspendLayout()
        Me.GbPuntos.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblBase
        '
        Me.LblBase.AutoSize = True
        Me.LblBase.BackColor = System.Drawing.SystemColors.Control
        Me.LblBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBase.Location = New System.Drawing.Point(26, 20)
        Me.LblBase.Name = "LblBase"
        Me.LblBase.Size = New System.Drawing.Size(92, 13)
        Me.LblBase.TabIndex = 0
        Me.LblBase.Text = "Importe del Ticket"
        Me.LblBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBase
        '
        Me.TxtBase.BackColor = System.Drawing.SystemColors.Control
        Me.TxtBase.DataBaseField = ""
        Me.TxtBase.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBase.Decimals = CType(2, Byte)
        Me.TxtBase.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBase.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtBase.Location = New System.Drawing.Point(6, 36)
        Me.TxtBase.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtBase.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtBase.MinRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtBase.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtBase.Name = "TxtBase"
        Me.TxtBase.ReadOnly = True
        Me.TxtBase.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtBase.Size = New System.Drawing.Size(112, 20)
        Me.TxtBase.TabIndex = 1
        Me.TxtBase.TabStop = False
        Me.TxtBase.Text = "0,00"
        Me.TxtBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtBase, "Importe del ticket antes de los descuentos")
        Me.TxtBase.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtRedondeo
        '
        Me.TxtRedondeo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRedondeo.DataBaseField = ""
        Me.TxtRedondeo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtRedondeo.Decimals = CType(2, Byte)
        Me.TxtRedondeo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRedondeo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRedondeo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRedondeo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRedondeo.Location = New System.Drawing.Point(182, 36)
        Me.TxtRedondeo.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtRedondeo.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtRedondeo.MinRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtRedondeo.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtRedondeo.Name = "TxtRedondeo"
        Me.TxtRedondeo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtRedondeo.Size = New System.Drawing.Size(112, 20)
        Me.TxtRedondeo.TabIndex = 5
        Me.TxtRedondeo.Text = "0,00"
        Me.TxtRedondeo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRedondeo, "Importe neto a descontar del ticket en concepto de Redondeo")
        Me.TxtRedondeo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtResultadoDtos
        '
        Me.TxtResultadoDtos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtResultadoDtos.DataBaseField = ""
        Me.TxtResultadoDtos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtResultadoDtos.Decimals = CType(2, Byte)
        Me.TxtResultadoDtos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtResultadoDtos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtResultadoDtos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtResultadoDtos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtResultadoDtos.Location = New System.Drawing.Point(300, 36)
        Me.TxtResultadoDtos.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtResultadoDtos.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtResultadoDtos.MinRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtResultadoDtos.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtResultadoDtos.Name = "TxtResultadoDtos"
        Me.TxtResultadoDtos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtResultadoDtos.Size = New System.Drawing.Size(112, 20)
        Me.TxtResultadoDtos.TabIndex = 7
        Me.TxtResultadoDtos.Text = "0,00"
        Me.TxtResultadoDtos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtResultadoDtos, "Importe final del Ticket, una vez aplicados todos los decuentos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede modificar es" & _
                "te campo, y la aplicación trasladará la diferencia al campo de descuento por redo" & _
                "ndeo.")
        Me.TxtResultadoDtos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtDto
        '
        Me.TxtDto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDto.DataBaseField = ""
        Me.TxtDto.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDto.Decimals = CType(2, Byte)
        Me.TxtDto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDto.Location = New System.Drawing.Point(124, 36)
        Me.TxtDto.MaxRecommendedValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtDto.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtDto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDto.Name = "TxtDto"
        Me.TxtDto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDto.Size = New System.Drawing.Size(52, 20)
        Me.TxtDto.TabIndex = 3
        Me.TxtDto.Text = "0,00"
        Me.TxtDto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDto, "Porcentaje de descuento que se aplicará al total del ticket")
        Me.TxtDto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblDto
        '
        Me.LblDto.AutoSize = True
        Me.LblDto.BackColor = System.Drawing.SystemColors.Control
        Me.LblDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDto.Location = New System.Drawing.Point(122, 20)
        Me.LblDto.Name = "LblDto"
        Me.LblDto.Size = New System.Drawing.Size(54, 13)
        Me.LblDto.TabIndex = 2
        Me.LblDto.Text = "%Dto Gral"
        Me.LblDto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRedondeo
        '
        Me.LblRedondeo.AutoSize = True
        Me.LblRedondeo.BackColor = System.Drawing.SystemColors.Control
        Me.LblRedondeo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRedondeo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRedondeo.Location = New System.Drawing.Point(199, 20)
        Me.LblRedondeo.Name = "LblRedondeo"
        Me.LblRedondeo.Size = New System.Drawing.Size(95, 13)
        Me.LblRedondeo.TabIndex = 4
        Me.LblRedondeo.Text = "Dto por Redondeo"
        Me.LblRedondeo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblResultadoDtos
        '
        Me.LblResultadoDtos.AutoSize = True
        Me.LblResultadoDtos.BackColor = System.Drawing.SystemColors.Control
        Me.LblResultadoDtos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResultadoDtos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblResultadoDtos.Location = New System.Drawing.Point(321, 20)
        Me.LblResultadoDtos.Name = "LblResultadoDtos"
        Me.LblResultadoDtos.Size = New System.Drawing.Size(92, 13)
        Me.LblResultadoDtos.TabIndex = 6
        Me.LblResultadoDtos.Text = "TOTAL del Ticket"
        Me.LblResultadoDtos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdOk
        '
        Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOk.Location = New System.Drawing.Point(250, 161)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(90, 31)
        Me.CmdOk.TabIndex = 2
        Me.CmdOk.Text = "Aceptar  (F5)"
        Me.MainToolTip.SetToolTip(Me.CmdOk, "Acepta y cierra el diálogo")
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(346, 161)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(90, 31)
        Me.CmdCancel.TabIndex = 3
        Me.CmdCancel.Text = "Cancelar"
        Me.MainToolTip.SetToolTip(Me.CmdCancel, "Cancela los cambios realizados y cierra el diálogo")
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'TxtPuntosDisponibles
        '
        Me.TxtPuntosDisponibles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPuntosDisponibles.DataBaseField = ""
        Me.TxtPuntosDisponibles.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosDisponibles.Decimals = CType(0, Byte)
        Me.TxtPuntosDisponibles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPuntosDisponibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuntosDisponibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosDisponibles.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosDisponibles.Location = New System.Drawing.Point(6, 37)
        Me.TxtPuntosDisponibles.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPuntosDisponibles.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPuntosDisponibles.MinRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPuntosDisponibles.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPuntosDisponibles.Name = "TxtPuntosDisponibles"
        Me.TxtPuntosDisponibles.ReadOnly = True
        Me.TxtPuntosDisponibles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPuntosDisponibles.Size = New System.Drawing.Size(64, 20)
        Me.TxtPuntosDisponibles.TabIndex = 1
        Me.TxtPuntosDisponibles.TabStop = False
        Me.TxtPuntosDisponibles.Text = "0"
        Me.TxtPuntosDisponibles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPuntosDisponibles, "Puntos disponibles para el cliente seleccioando en el ticket")
        Me.TxtPuntosDisponibles.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LblPuntosDisponibles
        '
        Me.LblPuntosDisponibles.AutoSize = True
        Me.LblPuntosDisponibles.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuntosDisponibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntosDisponibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuntosDisponibles.Location = New System.Drawing.Point(9, 21)
        Me.LblPuntosDisponibles.Name = "LblPuntosDisponibles"
        Me.LblPuntosDisponibles.Size = New System.Drawing.Size(61, 13)
        Me.LblPuntosDisponibles.TabIndex = 0
        Me.LblPuntosDisponibles.Text = "Disponibles"
        Me.LblPuntosDisponibles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEurosDisponibles
        '
        Me.TxtEurosDisponibles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEurosDisponibles.DataBaseField = ""
        Me.TxtEurosDisponibles.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtEurosDisponibles.Decimals = CType(2, Byte)
        Me.TxtEurosDisponibles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEurosDisponibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEurosDisponibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEurosDisponibles.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEurosDisponibles.Location = New System.Drawing.Point(76, 37)
        Me.TxtEurosDisponibles.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtEurosDisponibles.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtEurosDisponibles.MinRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtEurosDisponibles.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtEurosDisponibles.Name = "TxtEurosDisponibles"
        Me.TxtEurosDisponibles.ReadOnly = True
        Me.TxtEurosDisponibles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEurosDisponibles.Size = New System.Drawing.Size(70, 20)
        Me.TxtEurosDisponibles.TabIndex = 3
        Me.TxtEurosDisponibles.TabStop = False
        Me.TxtEurosDisponibles.Text = "0,00"
        Me.TxtEurosDisponibles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEurosDisponibles, "Importe en Euros de los puntos disponibles para el cliente")
        Me.TxtEurosDisponibles.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblEurosDisponibles
        '
        Me.LblEurosDisponibles.AutoSize = True
        Me.LblEurosDisponibles.BackColor = System.Drawing.SystemColors.Control
        Me.LblEurosDisponibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEurosDisponibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEurosDisponibles.Location = New System.Drawing.Point(96, 21)
        Me.LblEurosDisponibles.Name = "LblEurosDisponibles"
        Me.LblEurosDisponibles.Size = New System.Drawing.Size(50, 13)
        Me.LblEurosDisponibles.TabIndex = 2
        Me.LblEurosDisponibles.Text = "En Euros"
        Me.LblEurosDisponibles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPuntosAConsumir
        '
        Me.TxtPuntosAConsumir.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPuntosAConsumir.DataBaseField = ""
        Me.TxtPuntosAConsumir.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosAConsumir.Decimals = CType(0, Byte)
        Me.TxtPuntosAConsumir.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPuntosAConsumir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuntosAConsumir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosAConsumir.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosAConsumir.Location = New System.Drawing.Point(152, 37)
        Me.TxtPuntosAConsumir.MaxRecommendedValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtPuntosAConsumir.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtPuntosAConsumir.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosAConsumir.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosAConsumir.Name = "TxtPuntosAConsumir"
        Me.TxtPuntosAConsumir.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPuntosAConsumir.Size = New System.Drawing.Size(64, 20)
        Me.TxtPuntosAConsumir.TabIndex = 5
        Me.TxtPuntosAConsumir.Text = "0"
        Me.TxtPuntosAConsumir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPuntosAConsumir, "Cantidad de puntos que se desea consumir en esta operación.")
        Me.TxtPuntosAConsumir.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LblPuntosAConsumir
        '
        Me.LblPuntosAConsumir.AutoSize = True
        Me.LblPuntosAConsumir.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuntosAConsumir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntosAConsumir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuntosAConsumir.Location = New System.Drawing.Point(156, 21)
        Me.LblPuntosAConsumir.Name = "LblPuntosAConsumir"
        Me.LblPuntosAConsumir.Size = New System.Drawing.Size(60, 13)
        Me.LblPuntosAConsumir.TabIndex = 4
        Me.LblPuntosAConsumir.Text = "A Consumir"
        Me.LblPuntosAConsumir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEurosAConsumir
        '
        Me.LblEurosAConsumir.AutoSize = True
        Me.LblEurosAConsumir.BackColor = System.Drawing.SystemColors.Control
        Me.LblEurosAConsumir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEurosAConsumir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEurosAConsumir.Location = New System.Drawing.Point(242, 21)
        Me.LblEurosAConsumir.Name = "LblEurosAConsumir"
        Me.LblEurosAConsumir.Size = New System.Drawing.Size(50, 13)
        Me.LblEurosAConsumir.TabIndex = 6
        Me.LblEurosAConsumir.Text = "En Euros"
        Me.LblEurosAConsumir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEurosAConsumir
        '
        Me.TxtEurosAConsumir.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEurosAConsumir.DataBaseField = ""
        Me.TxtEurosAConsumir.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtEurosAConsumir.Decimals = CType(2, Byte)
        Me.TxtEurosAConsumir.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEurosAConsumir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEurosAConsumir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEurosAConsumir.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEurosAConsumir.Location = New System.Drawing.Point(222, 37)
        Me.TxtEurosAConsumir.MaxRecommendedValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtEurosAConsumir.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtEurosAConsumir.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEurosAConsumir.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEurosAConsumir.Name = "TxtEurosAConsumir"
        Me.TxtEurosAConsumir.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEurosAConsumir.Size = New System.Drawing.Size(70, 20)
        Me.TxtEurosAConsumir.TabIndex = 7
        Me.TxtEurosAConsumir.Text = "0,00"
        Me.TxtEurosAConsumir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEurosAConsumir, "Importe equivalente a puntos que se van a consumir." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede indicar el importe en este campo " & _
                "y la aplicación calculará los puntos en el campo de Puntos a Consumir")
        Me.TxtEurosAConsumir.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'GbDtoGral
        '
        Me.GbDtoGral.Controls.Add(Me.TxtRedondeo)
        Me.GbDtoGral.Controls.Add(Me.LblRedondeo)
        Me.GbDtoGral.Controls.Add(Me.TxtBase)
        Me.GbDtoGral.Controls.Add(Me.LblResultadoDtos)
        Me.GbDtoGral.Controls.Add(Me.LblBase)
        Me.GbDtoGral.Controls.Add(Me.TxtResultadoDtos)
        Me.GbDtoGral.Controls.Add(Me.LblDto)
        Me.GbDtoGral.Controls.Add(Me.TxtDto)
        Me.GbDtoGral.Location = New System.Drawing.Point(18, 12)
        Me.GbDtoGral.Name = "GbDtoGral"
        Me.GbDtoGral.Size = New System.Drawing.Size(419, 66)
        Me.GbDtoGral.TabIndex = 0
        Me.GbDtoGral.TabStop = False
        Me.GbDtoGral.Text = "Dto General"
        '
        'GbPuntos
        '
        Me.GbPuntos.Controls.Add(Me.TxtPuntosDisponibles)
        Me.GbPuntos.Controls.Add(Me.TxtPuntosAConsumir)
        Me.GbPuntos.Controls.Add(Me.LblEurosAConsumir)
        Me.GbPuntos.Controls.Add(Me.LblPuntosAConsumir)
        Me.GbPuntos.Controls.Add(Me.TxtEurosAConsumir)
        Me.GbPuntos.Controls.Add(Me.LblTotalTicket)
        Me.GbPuntos.Controls.Add(Me.TxtTotalTicket)
        Me.GbPuntos.Controls.Add(Me.TxtEurosDisponibles)
        Me.GbPuntos.Controls.Add(Me.LblEurosDisponibles)
        Me.GbPuntos.Controls.Add(Me.LblPuntosDisponibles)
        Me.GbPuntos.Enabled = False
        Me.GbPuntos.Location = New System.Drawing.Point(18, 84)
        Me.GbPuntos.Name = "GbPuntos"
        Me.GbPuntos.Size = New System.Drawing.Size(419, 66)
        Me.GbPuntos.TabIndex = 1
        Me.GbPuntos.TabStop = False
        Me.GbPuntos.Text = "Bonificación por puntos"
        '
        'LblTotalTicket
        '
        Me.LblTotalTicket.AutoSize = True
        Me.LblTotalTicket.BackColor = System.Drawing.SystemColors.Control
        Me.LblTotalTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTotalTicket.Location = New System.Drawing.Point(317, 21)
        Me.LblTotalTicket.Name = "LblTotalTicket"
        Me.LblTotalTicket.Size = New System.Drawing.Size(96, 13)
        Me.LblTotalTicket.TabIndex = 8
        Me.LblTotalTicket.Text = "Importe Resultante"
        Me.LblTotalTicket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTotalTicket
        '
        Me.TxtTotalTicket.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTotalTicket.DataBaseField = ""
        Me.TxtTotalTicket.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotalTicket.Decimals = CType(2, Byte)
        Me.TxtTotalTicket.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTotalTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotalTicket.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTotalTicket.Location = New System.Drawing.Point(300, 37)
        Me.TxtTotalTicket.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalTicket.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalTicket.MinRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtTotalTicket.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtTotalTicket.Name = "TxtTotalTicket"
        Me.TxtTotalTicket.ReadOnly = True
        Me.TxtTotalTicket.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTotalTicket.Size = New System.Drawing.Size(112, 20)
        Me.TxtTotalTicket.TabIndex = 9
        Me.TxtTotalTicket.TabStop = False
        Me.TxtTotalTicket.Text = "0,00"
        Me.TxtTotalTicket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTotalTicket, "Importe del ticket tas descontar los puntos consumidos por el cliente")
        Me.TxtTotalTicket.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'DlgDtoRedondeo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 204)
        Me.ControlBox = False
        Me.Controls.Add(Me.GbPuntos)
        Me.Controls.Add(Me.GbDtoGral)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.CmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DlgDtoRedondeo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Descuento / Redondeo"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbDtoGral.ResumeLayout(False)
        Me.GbDtoGral.PerformLayout()
        Me.GbPuntos.ResumeLayout(False)
        Me.GbPuntos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents LblBase As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtBase As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents TxtRedondeo As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents TxtResultadoDtos As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents TxtDto As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents LblDto As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblRedondeo As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblResultadoDtos As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmdOk As System.Windows.Forms.Button
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents TxtPuntosDisponibles As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents LblPuntosDisponibles As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtEurosDisponibles As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents LblEurosDisponibles As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtPuntosAConsumir As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents LblPuntosAConsumir As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblEurosAConsumir As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtEurosAConsumir As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents GbDtoGral As System.Windows.Forms.GroupBox
    Friend WithEvents GbPuntos As System.Windows.Forms.GroupBox
    Public WithEvents TxtTotalTicket As FENLEREN.Windows.BaseControls.NumericTextBox
    Public WithEvents LblTotalTicket As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
