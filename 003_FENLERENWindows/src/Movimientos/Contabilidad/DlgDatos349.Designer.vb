Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatos349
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatos349))
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdAccept = New System.Windows.Forms.Button
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.CmbCambioPeriodicidad = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblCambioPeriodicidad = New FENLEREN.Windows.BaseControls.Label
        Me.TxtApellidos = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblApellidos = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label
        Me.CmbPeriodo = New FENLEREN.Windows.BaseControls.ComboBox
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblPeriodo = New FENLEREN.Windows.BaseControls.Label
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label
        Me.TxtApellidosContacto = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblApellidosContacto = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNombreContacto = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblNombreContacto = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTelefonoContacto = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblTelefonoContacto = New FENLEREN.Windows.BaseControls.Label
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(432, 203)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(95, 24)
        Me.CmdCancel.TabIndex = 11
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(331, 203)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(95, 24)
        Me.CmdAccept.TabIndex = 10
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'CmbCambioPeriodicidad
        '
        Me.CmbCambioPeriodicidad.BackColor = System.Drawing.Color.Empty
        Me.CmbCambioPeriodicidad.ContentType = Pribeza.WinForms.DbContentType.Combo
        Me.CmbCambioPeriodicidad.DataBaseField = Nothing
        Me.CmbCambioPeriodicidad.DataBaseValue = -1
        Me.CmbCambioPeriodicidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCambioPeriodicidad.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbCambioPeriodicidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCambioPeriodicidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbCambioPeriodicidad.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbCambioPeriodicidad.Location = New System.Drawing.Point(460, 91)
        Me.CmbCambioPeriodicidad.Name = "CmbCambioPeriodicidad"
        Me.CmbCambioPeriodicidad.RelatedForm = Nothing
        Me.CmbCambioPeriodicidad.Size = New System.Drawing.Size(66, 21)
        Me.CmbCambioPeriodicidad.TabIndex = 6
        '
        'LblCambioPeriodicidad
        '
        Me.LblCambioPeriodicidad.AutoSize = True
        Me.LblCambioPeriodicidad.BackColor = System.Drawing.SystemColors.Control
        Me.LblCambioPeriodicidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCambioPeriodicidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCambioPeriodicidad.Location = New System.Drawing.Point(206, 95)
        Me.LblCambioPeriodicidad.Name = "LblCambioPeriodicidad"
        Me.LblCambioPeriodicidad.Size = New System.Drawing.Size(247, 13)
        Me.LblCambioPeriodicidad.TabIndex = 12
        Me.LblCambioPeriodicidad.Text = "¿Cambio periodicidad en la obligación de declarar?"
        Me.LblCambioPeriodicidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtApellidos
        '
        Me.TxtApellidos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtApellidos.DataBaseField = Nothing
        Me.TxtApellidos.DataBaseValue = ""
        Me.TxtApellidos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellidos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtApellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellidos.IsRequired = True
        Me.TxtApellidos.Location = New System.Drawing.Point(253, 65)
        Me.TxtApellidos.MaxLength = 40
        Me.TxtApellidos.Name = "TxtApellidos"
        Me.TxtApellidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtApellidos.RelatedForm = Nothing
        Me.TxtApellidos.RelatedTable = Nothing
        Me.TxtApellidos.Size = New System.Drawing.Size(274, 20)
        Me.TxtApellidos.TabIndex = 5
        '
        'LblApellidos
        '
        Me.LblApellidos.AutoSize = True
        Me.LblApellidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellidos.Location = New System.Drawing.Point(130, 69)
        Me.LblApellidos.Name = "LblApellidos"
        Me.LblApellidos.Size = New System.Drawing.Size(117, 13)
        Me.LblApellidos.TabIndex = 8
        Me.LblApellidos.Text = "Apellidos o razón social"
        Me.LblApellidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = Nothing
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.Location = New System.Drawing.Point(253, 39)
        Me.TxtNombre.MaxLength = 20
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(274, 20)
        Me.TxtNombre.TabIndex = 4
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(203, 43)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(44, 13)
        Me.LblNombre.TabIndex = 6
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNif.DataBaseField = Nothing
        Me.TxtNif.DataBaseValue = ""
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(95, 38)
        Me.TxtNif.MaxLength = 9
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(100, 20)
        Me.TxtNif.TabIndex = 2
        '
        'LblNif
        '
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(65, 42)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(24, 13)
        Me.LblNif.TabIndex = 4
        Me.LblNif.Text = "NIF"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbPeriodo
        '
        Me.CmbPeriodo.BackColor = System.Drawing.Color.Empty
        Me.CmbPeriodo.ContentType = Pribeza.WinForms.DbContentType.None
        Me.CmbPeriodo.DataBaseField = Nothing
        Me.CmbPeriodo.DataBaseValue = ""
        Me.CmbPeriodo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPeriodo.Enabled = False
        Me.CmbPeriodo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPeriodo.Items.AddRange(New Object() {"Primer Trimestre", "Segundo Trimestre", "Tercer Trimestre", "Cuarto Trimestre", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.CmbPeriodo.Location = New System.Drawing.Point(252, 12)
        Me.CmbPeriodo.Name = "CmbPeriodo"
        Me.CmbPeriodo.RelatedForm = Nothing
        Me.CmbPeriodo.Size = New System.Drawing.Size(275, 21)
        Me.CmbPeriodo.TabIndex = 3
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = CType(0, Decimal)
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(95, 12)
        Me.TxtEjercicio.MaxLength = 4
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(100, 20)
        Me.TxtEjercicio.TabIndex = 1
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "0"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEjercicio.Value = New System.Nullable(Of Decimal)(CType(0, Decimal))
        '
        'LblPeriodo
        '
        Me.LblPeriodo.AutoSize = True
        Me.LblPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeriodo.Location = New System.Drawing.Point(203, 16)
        Me.LblPeriodo.Name = "LblPeriodo"
        Me.LblPeriodo.Size = New System.Drawing.Size(43, 13)
        Me.LblPeriodo.TabIndex = 2
        Me.LblPeriodo.Text = "Periodo"
        Me.LblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(12, 16)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(77, 13)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio Fiscal"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtApellidosContacto
        '
        Me.TxtApellidosContacto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtApellidosContacto.DataBaseField = Nothing
        Me.TxtApellidosContacto.DataBaseValue = ""
        Me.TxtApellidosContacto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellidosContacto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtApellidosContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellidosContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellidosContacto.IsRequired = True
        Me.TxtApellidosContacto.Location = New System.Drawing.Point(252, 144)
        Me.TxtApellidosContacto.MaxLength = 40
        Me.TxtApellidosContacto.Name = "TxtApellidosContacto"
        Me.TxtApellidosContacto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtApellidosContacto.RelatedForm = Nothing
        Me.TxtApellidosContacto.RelatedTable = Nothing
        Me.TxtApellidosContacto.Size = New System.Drawing.Size(274, 20)
        Me.TxtApellidosContacto.TabIndex = 8
        '
        'LblApellidosContacto
        '
        Me.LblApellidosContacto.AutoSize = True
        Me.LblApellidosContacto.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellidosContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellidosContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellidosContacto.Location = New System.Drawing.Point(67, 148)
        Me.LblApellidosContacto.Name = "LblApellidosContacto"
        Me.LblApellidosContacto.Size = New System.Drawing.Size(180, 13)
        Me.LblApellidosContacto.TabIndex = 50
        Me.LblApellidosContacto.Text = "Apellidos o razón social del Contacto"
        Me.LblApellidosContacto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombreContacto
        '
        Me.TxtNombreContacto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreContacto.DataBaseField = Nothing
        Me.TxtNombreContacto.DataBaseValue = ""
        Me.TxtNombreContacto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreContacto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreContacto.Location = New System.Drawing.Point(252, 118)
        Me.TxtNombreContacto.MaxLength = 20
        Me.TxtNombreContacto.Name = "TxtNombreContacto"
        Me.TxtNombreContacto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreContacto.RelatedForm = Nothing
        Me.TxtNombreContacto.RelatedTable = Nothing
        Me.TxtNombreContacto.Size = New System.Drawing.Size(274, 20)
        Me.TxtNombreContacto.TabIndex = 7
        '
        'LblNombreContacto
        '
        Me.LblNombreContacto.AutoSize = True
        Me.LblNombreContacto.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreContacto.Location = New System.Drawing.Point(140, 122)
        Me.LblNombreContacto.Name = "LblNombreContacto"
        Me.LblNombreContacto.Size = New System.Drawing.Size(107, 13)
        Me.LblNombreContacto.TabIndex = 48
        Me.LblNombreContacto.Text = "Nombre del Contacto"
        Me.LblNombreContacto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTelefonoContacto
        '
        Me.TxtTelefonoContacto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTelefonoContacto.DataBaseField = Nothing
        Me.TxtTelefonoContacto.DataBaseValue = ""
        Me.TxtTelefonoContacto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefonoContacto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTelefonoContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefonoContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefonoContacto.IsRequired = True
        Me.TxtTelefonoContacto.Location = New System.Drawing.Point(253, 170)
        Me.TxtTelefonoContacto.MaxLength = 9
        Me.TxtTelefonoContacto.Name = "TxtTelefonoContacto"
        Me.TxtTelefonoContacto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTelefonoContacto.RelatedForm = Nothing
        Me.TxtTelefonoContacto.RelatedTable = Nothing
        Me.TxtTelefonoContacto.Size = New System.Drawing.Size(274, 20)
        Me.TxtTelefonoContacto.TabIndex = 9
        '
        'LblTelefonoContacto
        '
        Me.LblTelefonoContacto.AutoSize = True
        Me.LblTelefonoContacto.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonoContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonoContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonoContacto.Location = New System.Drawing.Point(134, 174)
        Me.LblTelefonoContacto.Name = "LblTelefonoContacto"
        Me.LblTelefonoContacto.Size = New System.Drawing.Size(112, 13)
        Me.LblTelefonoContacto.TabIndex = 52
        Me.LblTelefonoContacto.Text = "Telefono del Contacto"
        Me.LblTelefonoContacto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DlgDatos349
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 244)
        Me.Controls.Add(Me.TxtTelefonoContacto)
        Me.Controls.Add(Me.LblTelefonoContacto)
        Me.Controls.Add(Me.TxtApellidosContacto)
        Me.Controls.Add(Me.LblApellidosContacto)
        Me.Controls.Add(Me.TxtNombreContacto)
        Me.Controls.Add(Me.LblNombreContacto)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmbCambioPeriodicidad)
        Me.Controls.Add(Me.LblCambioPeriodicidad)
        Me.Controls.Add(Me.TxtApellidos)
        Me.Controls.Add(Me.LblApellidos)
        Me.Controls.Add(Me.TxtNombre)
        Me.Controls.Add(Me.LblNombre)
        Me.Controls.Add(Me.TxtNif)
        Me.Controls.Add(Me.LblNif)
        Me.Controls.Add(Me.CmbPeriodo)
        Me.Controls.Add(Me.TxtEjercicio)
        Me.Controls.Add(Me.LblPeriodo)
        Me.Controls.Add(Me.LblEjercicio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDatos349"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos identificativos Modelo 349"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents CmbPeriodo As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblPeriodo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNif As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblApellidos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtApellidos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCambioPeriodicidad As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbCambioPeriodicidad As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents TxtTelefonoContacto As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTelefonoContacto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtApellidosContacto As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblApellidosContacto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreContacto As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreContacto As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
