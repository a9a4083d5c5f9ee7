Namespace Movimientos.Contabilidad

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatos347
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatos347))
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TxtApellidos = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblApellidos = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtApellidosContacto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblApellidosContacto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombreContacto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNombreContacto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTelefonoContacto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblTelefonoContacto = New FENLEREN.Windows.BaseControls.Label()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(432, 203)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(95, 24)
        Me.CmdCancel.TabIndex = 15
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(331, 203)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(95, 24)
        Me.CmdAccept.TabIndex = 14
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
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
        Me.TxtApellidos.TabIndex = 7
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
        Me.LblApellidos.TabIndex = 6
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
        Me.TxtNombre.TabIndex = 5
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
        Me.LblNombre.TabIndex = 4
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
        Me.TxtNif.TabIndex = 3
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
        Me.LblNif.TabIndex = 2
        Me.LblNif.Text = "NIF"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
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
        Me.TxtEjercicio.Value = New Decimal(New Integer() {0, 0, 0, 0})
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
        Me.TxtApellidosContacto.TabIndex = 11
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
        Me.LblApellidosContacto.TabIndex = 10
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
        Me.TxtNombreContacto.TabIndex = 9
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
        Me.LblNombreContacto.TabIndex = 8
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
        Me.TxtTelefonoContacto.TabIndex = 13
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
        Me.LblTelefonoContacto.TabIndex = 12
        Me.LblTelefonoContacto.Text = "Telefono del Contacto"
        Me.LblTelefonoContacto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DlgDatos347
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
        Me.Controls.Add(Me.TxtApellidos)
        Me.Controls.Add(Me.LblApellidos)
        Me.Controls.Add(Me.TxtNombre)
        Me.Controls.Add(Me.LblNombre)
        Me.Controls.Add(Me.TxtNif)
        Me.Controls.Add(Me.LblNif)
        Me.Controls.Add(Me.TxtEjercicio)
        Me.Controls.Add(Me.LblEjercicio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDatos347"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos identificativos Modelo 347"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblEjercicio As BaseControls.Label
    Friend WithEvents TxtEjercicio As BaseControls.NumericTextBox
    Friend WithEvents LblNif As BaseControls.Label
    Friend WithEvents TxtNif As BaseControls.TextBox
    Friend WithEvents LblNombre As BaseControls.Label
    Friend WithEvents TxtNombre As BaseControls.TextBox
    Friend WithEvents LblApellidos As BaseControls.Label
    Friend WithEvents TxtApellidos As BaseControls.TextBox
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents TxtTelefonoContacto As BaseControls.TextBox
    Friend WithEvents LblTelefonoContacto As BaseControls.Label
    Friend WithEvents TxtApellidosContacto As BaseControls.TextBox
    Friend WithEvents LblApellidosContacto As BaseControls.Label
    Friend WithEvents TxtNombreContacto As BaseControls.TextBox
    Friend WithEvents LblNombreContacto As BaseControls.Label
End Class
End Namespace
