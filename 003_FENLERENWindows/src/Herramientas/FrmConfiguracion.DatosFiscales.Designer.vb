Namespace Herramientas
Partial Public Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart2()
        '
        'TxtNombreCtaSuplidosVentas
        '
        Me.TxtNombreCtaSuplidosVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaSuplidosVentas.Name = "TxtNombreCtaSuplidosVentas"
        Me.TxtNombreCtaSuplidosVentas.ReadOnly = True
        Me.TxtNombreCtaSuplidosVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaSuplidosVentas.RelatedForm = Nothing
        Me.TxtNombreCtaSuplidosVentas.RelatedTable = Nothing
        Me.TxtNombreCtaSuplidosVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaSuplidosVentas.TabIndex = 72
        Me.TxtNombreCtaSuplidosVentas.TabStop = False
        '
        'TxtNombreCtaAranceles
        '
        Me.TxtNombreCtaAranceles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaAranceles.DataBaseField = Nothing
        Me.TxtNombreCtaAranceles.DataBaseValue = ""
        Me.TxtNombreCtaAranceles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaAranceles.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaAranceles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaAranceles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaAranceles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaAranceles.Location = New System.Drawing.Point(302, 392)
        Me.TxtNombreCtaAranceles.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaAranceles.Name = "TxtNombreCtaAranceles"
        Me.TxtNombreCtaAranceles.ReadOnly = True
        Me.TxtNombreCtaAranceles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaAranceles.RelatedForm = Nothing
        Me.TxtNombreCtaAranceles.RelatedTable = Nothing
        Me.TxtNombreCtaAranceles.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaAranceles.TabIndex = 80
        Me.TxtNombreCtaAranceles.TabStop = False
        '
        'TxtNombreCtaRemesas
        '
        Me.TxtNombreCtaRemesas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaRemesas.DataBaseField = Nothing
        Me.TxtNombreCtaRemesas.DataBaseValue = ""
        Me.TxtNombreCtaRemesas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaRemesas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaRemesas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaRemesas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaRemesas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaRemesas.Location = New System.Drawing.Point(884, 425)
        Me.TxtNombreCtaRemesas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaRemesas.Name = "TxtNombreCtaRemesas"
        Me.TxtNombreCtaRemesas.ReadOnly = True
        Me.TxtNombreCtaRemesas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaRemesas.RelatedForm = Nothing
        Me.TxtNombreCtaRemesas.RelatedTable = Nothing
        Me.TxtNombreCtaRemesas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaRemesas.TabIndex = 84
        Me.TxtNombreCtaRemesas.TabStop = False
        '
        'TxtNombreCtaISPCompras
        '
        Me.TxtNombreCtaISPCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaISPCompras.DataBaseField = Nothing
        Me.TxtNombreCtaISPCompras.DataBaseValue = ""
        Me.TxtNombreCtaISPCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaISPCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaISPCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaISPCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaISPCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaISPCompras.Location = New System.Drawing.Point(302, 128)
        Me.TxtNombreCtaISPCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaISPCompras.Name = "TxtNombreCtaISPCompras"
        Me.TxtNombreCtaISPCompras.ReadOnly = True
        Me.TxtNombreCtaISPCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaISPCompras.RelatedForm = Nothing
        Me.TxtNombreCtaISPCompras.RelatedTable = Nothing
        Me.TxtNombreCtaISPCompras.Size = New System.Drawing.Size(409, 22)
        Me.TxtNombreCtaISPCompras.TabIndex = 27
        Me.TxtNombreCtaISPCompras.TabStop = False
        '
        'TxtNombreCtaISPVentas
        '
        Me.TxtNombreCtaISPVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaISPVentas.DataBaseField = Nothing
        Me.TxtNombreCtaISPVentas.DataBaseValue = ""
        Me.TxtNombreCtaISPVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaISPVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaISPVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaISPVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaISPVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaISPVentas.Location = New System.Drawing.Point(884, 128)
        Me.TxtNombreCtaISPVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCtaISPVentas.Name = "TxtNombreCtaISPVentas"
        Me.TxtNombreCtaISPVentas.ReadOnly = True
        Me.TxtNombreCtaISPVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaISPVentas.RelatedForm = Nothing
        Me.TxtNombreCtaISPVentas.RelatedTable = Nothing
        Me.TxtNombreCtaISPVentas.Size = New System.Drawing.Size(410, 22)
        Me.TxtNombreCtaISPVentas.TabIndex = 30
        Me.TxtNombreCtaISPVentas.TabStop = False
        '
        'TabEmpresa
        '
        Me.TabEmpresa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabEmpresa.Controls.Add(Me.TbpDatosGenerales)
        Me.TabEmpresa.Controls.Add(Me.TbpMasDatos)
        Me.TabEmpresa.Controls.Add(Me.TbpConfiguracion)
        Me.TabEmpresa.Controls.Add(Me.TbpContabilidad)
        Me.TabEmpresa.Controls.Add(Me.TbpCuentasCont)
        Me.TabEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.TabEmpresa.Margin = New System.Windows.Forms.Padding(4)
        Me.TabEmpresa.Name = "TabEmpresa"
        Me.TabEmpresa.SelectedIndex = 0
        Me.TabEmpresa.Size = New System.Drawing.Size(1297, 601)
        Me.TabEmpresa.TabIndex = 0
        '
        'TbpDatosGenerales
        '
        Me.TbpDatosGenerales.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosGenerales.Controls.Add(Me.TxtApellido2)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtApellido1)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtNombre)
        Me.TbpDatosGenerales.Controls.Add(Me.CmbTipoEntidad)
        Me.TbpDatosGenerales.Controls.Add(Me.LblApellido2)
        Me.TbpDatosGenerales.Controls.Add(Me.LblApellido1)
        Me.TbpDatosGenerales.Controls.Add(Me.LblNombre)
        Me.TbpDatosGenerales.Controls.Add(Me.LblTipoEntidad)
        Me.TbpDatosGenerales.Controls.Add(Me.CmbGroups)
        Me.TbpDatosGenerales.Controls.Add(Me.LblRegMercantil)
        Me.TbpDatosGenerales.Controls.Add(Me.LblPersonaContacto)
        Me.TbpDatosGenerales.Controls.Add(Me.LblNombreFiscal)
        Me.TbpDatosGenerales.Controls.Add(Me.LblProvincia)
        Me.TbpDatosGenerales.Controls.Add(Me.LblNombreComercial)
        Me.TbpDatosGenerales.Controls.Add(Me.LblGrupo)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtCodPostal)
        Me.TbpDatosGenerales.Controls.Add(Me.LblEmail)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtNombreComercial)
        Me.TbpDatosGenerales.Controls.Add(Me.LblNif)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtPoblacion)
        Me.TbpDatosGenerales.Controls.Add(Me.LblFax)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtProvincia)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtEmail)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtRegistroMercantil)
        Me.TbpDatosGenerales.Controls.Add(Me.LblPoblacion)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtPersonaContacto)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtNif)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtNombreFiscal)
        Me.TbpDatosGenerales.Controls.Add(Me.LblPaginaWeb)
        Me.TbpDatosGenerales.Controls.Add(Me.LblTelfContacto)
        Me.TbpDatosGenerales.Controls.Add(Me.LblTelefono)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtDomicilio)
        Me.TbpDatosGenerales.Controls.Add(Me.LblCodPostal)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtPaginaWeb)
        Me.TbpDatosGenerales.Controls.Add(Me.txtTelfContacto)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtTelefono)
        Me.TbpDatosGenerales.Controls.Add(Me.LblDomicilio)
        Me.TbpDatosGenerales.Controls.Add(Me.TxtFax)
        Me.TbpDatosGenerales.Location = New System.Drawing.Point(4, 25)
        Me.TbpDatosGenerales.Margin = New System.Windows.Forms.Padding(4)
        Me.TbpDatosGenerales.Name = "TbpDatosGenerales"
        Me.TbpDatosGenerales.Padding = New System.Windows.Forms.Padding(4)
        Me.TbpDatosGenerales.Size = New System.Drawing.Size(1289, 572)
        Me.TbpDatosGenerales.TabIndex = 0
        Me.TbpDatosGenerales.Text = "Datos Fiscales"
        '
        'TxtApellido2
        '
        Me.TxtApellido2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtApellido2.BackColor = System.Drawing.SystemColors.Control
        Me.TxtApellido2.DataBaseField = "Apellido2"
        Me.TxtApellido2.DataBaseValue = ""
        Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido2.Location = New System.Drawing.Point(988, 31)
        Me.TxtApellido2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApellido2.MaxLength = 50
        Me.TxtApellido2.Name = "TxtApellido2"
        Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtApellido2.RelatedForm = Nothing
        Me.TxtApellido2.RelatedTable = Nothing
        Me.TxtApellido2.Size = New System.Drawing.Size(292, 22)
        Me.TxtApellido2.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtApellido2, "Segundo apellido, cuando se trate de una persona física")
        '
        'TxtApellido1
        '
        Me.TxtApellido1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.TxtApellido1.DataBaseField = "Apellido1"
        Me.TxtApellido1.DataBaseValue = ""
        Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido1.Location = New System.Drawing.Point(687, 31)
        Me.TxtApellido1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApellido1.MaxLength = 50
        Me.TxtApellido1.Name = "TxtApellido1"
        Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtApellido1.RelatedForm = Nothing
        Me.TxtApellido1.RelatedTable = Nothing
        Me.TxtApellido1.Size = New System.Drawing.Size(292, 22)
        Me.TxtApellido1.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtApellido1, "Primer apellido, cuando se trate de una persona física")
        '
        'TxtNombre
        '
        Me.TxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.Location = New System.Drawing.Point(245, 31)
        Me.TxtNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombre.MaxLength = 100
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(432, 22)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de pila, solo si se trata de una persona física")
        '
        'CmbTipoEntidad
        '
        Me.CmbTipoEntidad.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoEntidad.ContentType = Pribeza.WinForms.DbContentType.ListItemLabel
        Me.CmbTipoEntidad.DataBaseField = "TipoPersona"
        Me.CmbTipoEntidad.DataBaseValue = -1
        Me.CmbTipoEntidad.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoEntidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoEntidad.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoEntidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoEntidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoEntidad.Items.AddRange(New Object() {"Entidad Jurídica", "Persona Física"})
        Me.CmbTipoEntidad.Location = New System.Drawing.Point(11, 31)
        Me.CmbTipoEntidad.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbTipoEntidad.Name = "CmbTipoEntidad"
        Me.CmbTipoEntidad.RelatedForm = Nothing
        Me.CmbTipoEntidad.Size = New System.Drawing.Size(225, 23)
        Me.CmbTipoEntidad.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbTipoEntidad, "Indica si la empresa es una entidad jurídica o una persona física.")
        '
        'LblApellido2
        '
        Me.LblApellido2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblApellido2.AutoSize = True
        Me.LblApellido2.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido2.Location = New System.Drawing.Point(984, 11)
        Me.LblApellido2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(115, 16)
        Me.LblApellido2.TabIndex = 6
        Me.LblApellido2.Text = "Segundo Apellido"
        Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido1
        '
        Me.LblApellido1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblApellido1.AutoSize = True
        Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido1.Location = New System.Drawing.Point(683, 11)
        Me.LblApellido1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(99, 16)
        Me.LblApellido1.TabIndex = 4
        Me.LblApellido1.Text = "Primer Apellido"
        Me.LblApellido1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(241, 11)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(101, 16)
        Me.LblNombre.TabIndex = 2
        Me.LblNombre.Text = "Nombre de Pila"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoEntidad
        '
        Me.LblTipoEntidad.AutoSize = True
        Me.LblTipoEntidad.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoEntidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoEntidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoEntidad.Location = New System.Drawing.Point(8, 11)
        Me.LblTipoEntidad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTipoEntidad.Name = "LblTipoEntidad"
        Me.LblTipoEntidad.Size = New System.Drawing.Size(102, 16)
        Me.LblTipoEntidad.TabIndex = 0
        Me.LblTipoEntidad.Text = "Tipo de entidad"
        Me.LblTipoEntidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbGroups
        '
        Me.CmbGroups.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbGroups.BackColor = System.Drawing.Color.Empty
        Me.CmbGroups.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbGroups.DataBaseField = Nothing
        Me.CmbGroups.DataBaseValue = ""
        Me.CmbGroups.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGroups.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbGroups.FormattingEnabled = True
        Me.CmbGroups.Location = New System.Drawing.Point(1056, 80)
        Me.CmbGroups.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbGroups.Name = "CmbGroups"
        Me.CmbGroups.RelatedForm = Nothing
        Me.CmbGroups.Size = New System.Drawing.Size(224, 24)
        Me.CmbGroups.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.CmbGroups, "Grupo comercial al que pertenece la empresa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seleccione uno de la lista" & _
        " o escriba un nombre nuevo.")
        '
        'LblRegMercantil
        '
        Me.LblRegMercantil.AutoSize = True
        Me.LblRegMercantil.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegMercantil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegMercantil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegMercantil.Location = New System.Drawing.Point(12, 300)
        Me.LblRegMercantil.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRegMercantil.Name = "LblRegMercantil"
        Me.LblRegMercantil.Size = New System.Drawing.Size(152, 16)
        Me.LblRegMercantil.TabIndex = 34
        Me.LblRegMercantil.Text = "Texto Registro Mercantil"
        Me.LblRegMercantil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPersonaContacto
        '
        Me.LblPersonaContacto.AutoSize = True
        Me.LblPersonaContacto.BackColor = System.Drawing.SystemColors.Control
        Me.LblPersonaContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPersonaContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPersonaContacto.Location = New System.Drawing.Point(12, 252)
        Me.LblPersonaContacto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPersonaContacto.Name = "LblPersonaContacto"
        Me.LblPersonaContacto.Size = New System.Drawing.Size(183, 16)
        Me.LblPersonaContacto.TabIndex = 30
        Me.LblPersonaContacto.Text = "Nombre Persona de contacto"
        Me.LblPersonaContacto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(12, 60)
        Me.LblNombreFiscal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(95, 16)
        Me.LblNombreFiscal.TabIndex = 8
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvincia
        '
        Me.LblProvincia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(766, 206)
        Me.LblProvincia.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(63, 16)
        Me.LblProvincia.TabIndex = 28
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(12, 108)
        Me.LblNombreComercial.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(120, 16)
        Me.LblNombreComercial.TabIndex = 14
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGrupo
        '
        Me.LblGrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblGrupo.AutoSize = True
        Me.LblGrupo.BackColor = System.Drawing.SystemColors.Control
        Me.LblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGrupo.Location = New System.Drawing.Point(1056, 59)
        Me.LblGrupo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblGrupo.Name = "LblGrupo"
        Me.LblGrupo.Size = New System.Drawing.Size(44, 16)
        Me.LblGrupo.TabIndex = 12
        Me.LblGrupo.Text = "Grupo"
        Me.LblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodPostal
        '
        Me.TxtCodPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.DataBaseField = "CP"
        Me.TxtCodPostal.DataBaseValue = ""
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(11, 224)
        Me.TxtCodPostal.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(99, 22)
        Me.TxtCodPostal.TabIndex = 25
        Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Código Postal")
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(12, 156)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(104, 16)
        Me.LblEmail.TabIndex = 20
        Me.LblEmail.Text = "Dirección e-mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = "NombreComercial"
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(11, 128)
        Me.TxtNombreComercial.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreComercial.MaxLength = 200
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(838, 22)
        Me.TxtNombreComercial.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre Comercial de la empresa")
        '
        'LblNif
        '
        Me.LblNif.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(858, 62)
        Me.LblNif.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(55, 16)
        Me.LblNif.TabIndex = 10
        Me.LblNif.Text = "NIF/DNI"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPoblacion
        '
        Me.TxtPoblacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPoblacion.BackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.DataBaseField = "Poblacion"
        Me.TxtPoblacion.DataBaseValue = ""
        Me.TxtPoblacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPoblacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPoblacion.Location = New System.Drawing.Point(119, 224)
        Me.TxtPoblacion.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPoblacion.MaxLength = 100
        Me.TxtPoblacion.Name = "TxtPoblacion"
        Me.TxtPoblacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.RelatedForm = Nothing
        Me.TxtPoblacion.RelatedTable = Nothing
        Me.TxtPoblacion.Size = New System.Drawing.Size(638, 22)
        Me.TxtPoblacion.TabIndex = 27
        Me.MainToolTip.SetToolTip(Me.TxtPoblacion, "Población")
        '
        'LblFax
        '
        Me.LblFax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFax.AutoSize = True
        Me.LblFax.BackColor = System.Drawing.SystemColors.Control
        Me.LblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFax.Location = New System.Drawing.Point(1079, 110)
        Me.LblFax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(29, 16)
        Me.LblFax.TabIndex = 18
        Me.LblFax.Text = "Fax"
        Me.LblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtProvincia
        '
        Me.TxtProvincia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProvincia.BackColor = System.Drawing.Color.Empty
        Me.TxtProvincia.DataBaseField = "Provincia"
        Me.TxtProvincia.DataBaseValue = ""
        Me.TxtProvincia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtProvincia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtProvincia.Location = New System.Drawing.Point(766, 224)
        Me.TxtProvincia.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProvincia.MaxLength = 100
        Me.TxtProvincia.Name = "TxtProvincia"
        Me.TxtProvincia.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtProvincia.RelatedForm = Nothing
        Me.TxtProvincia.RelatedTable = Nothing
        Me.TxtProvincia.Size = New System.Drawing.Size(515, 22)
        Me.TxtProvincia.TabIndex = 29
        Me.MainToolTip.SetToolTip(Me.TxtProvincia, "Provincia")
        '
        'TxtEmail
        '
        Me.TxtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEmail.BackColor = System.Drawing.Color.Empty
        Me.TxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxtEmail.DataBaseField = "Email"
        Me.TxtEmail.DataBaseValue = ""
        Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(11, 176)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEmail.MaxLength = 50
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(746, 22)
        Me.TxtEmail.TabIndex = 21
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección de correo electrónico de contacto")
        '
        'TxtRegistroMercantil
        '
        Me.TxtRegistroMercantil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRegistroMercantil.BackColor = System.Drawing.Color.Empty
        Me.TxtRegistroMercantil.DataBaseField = "RegMercantil"
        Me.TxtRegistroMercantil.DataBaseValue = ""
        Me.TxtRegistroMercantil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRegistroMercantil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRegistroMercantil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegistroMercantil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRegistroMercantil.Location = New System.Drawing.Point(11, 320)
        Me.TxtRegistroMercantil.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRegistroMercantil.MaxLength = 500
        Me.TxtRegistroMercantil.Name = "TxtRegistroMercantil"
        Me.TxtRegistroMercantil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRegistroMercantil.RelatedForm = Nothing
        Me.TxtRegistroMercantil.RelatedTable = Nothing
        Me.TxtRegistroMercantil.Size = New System.Drawing.Size(746, 22)
        Me.TxtRegistroMercantil.TabIndex = 35
        Me.MainToolTip.SetToolTip(Me.TxtRegistroMercantil, "Texto del registro mercantil que se mostrará en los documentos de facura impresos" & _
        ".")
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(119, 204)
        Me.LblPoblacion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(68, 16)
        Me.LblPoblacion.TabIndex = 26
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPersonaContacto
        '
        Me.TxtPersonaContacto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPersonaContacto.BackColor = System.Drawing.Color.Empty
        Me.TxtPersonaContacto.DataBaseField = "NombreContacto"
        Me.TxtPersonaContacto.DataBaseValue = ""
        Me.TxtPersonaContacto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPersonaContacto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPersonaContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPersonaContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPersonaContacto.Location = New System.Drawing.Point(11, 272)
        Me.TxtPersonaContacto.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPersonaContacto.MaxLength = 50
        Me.TxtPersonaContacto.Name = "TxtPersonaContacto"
        Me.TxtPersonaContacto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPersonaContacto.RelatedForm = Nothing
        Me.TxtPersonaContacto.RelatedTable = Nothing
        Me.TxtPersonaContacto.Size = New System.Drawing.Size(746, 22)
        Me.TxtPersonaContacto.TabIndex = 31
        Me.MainToolTip.SetToolTip(Me.TxtPersonaContacto, "Persona de contacto para los datos enviados a la AEAT")
        '
        'TxtNif
        '
        Me.TxtNif.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNif.BackColor = System.Drawing.Color.Empty
        Me.TxtNif.DataBaseField = "CIF"
        Me.TxtNif.DataBaseValue = ""
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(858, 80)
        Me.TxtNif.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNif.MaxLength = 15
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(189, 22)
        Me.TxtNif.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtNif, "NIF de la empresa")
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = "NombreFiscal"
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(11, 80)
        Me.TxtNombreFiscal.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreFiscal.MaxLength = 200
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(838, 22)
        Me.TxtNombreFiscal.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal de la empresa")
        '
        'LblPaginaWeb
        '
        Me.LblPaginaWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaginaWeb.AutoSize = True
        Me.LblPaginaWeb.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaginaWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaginaWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaginaWeb.Location = New System.Drawing.Point(766, 300)
        Me.LblPaginaWeb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPaginaWeb.Name = "LblPaginaWeb"
        Me.LblPaginaWeb.Size = New System.Drawing.Size(78, 16)
        Me.LblPaginaWeb.TabIndex = 36
        Me.LblPaginaWeb.Text = "Página web"
        Me.LblPaginaWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelfContacto
        '
        Me.LblTelfContacto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTelfContacto.AutoSize = True
        Me.LblTelfContacto.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfContacto.Location = New System.Drawing.Point(766, 252)
        Me.LblTelfContacto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTelfContacto.Name = "LblTelfContacto"
        Me.LblTelfContacto.Size = New System.Drawing.Size(137, 16)
        Me.LblTelfContacto.TabIndex = 32
        Me.LblTelfContacto.Text = "Teléfono del contacto"
        Me.LblTelfContacto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefono
        '
        Me.LblTelefono.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(858, 110)
        Me.LblTelefono.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(61, 16)
        Me.LblTelefono.TabIndex = 16
        Me.LblTelefono.Text = "Teléfono"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "Domicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(766, 176)
        Me.TxtDomicilio.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDomicilio.MaxLength = 100
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(515, 22)
        Me.TxtDomicilio.TabIndex = 23
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio Fiscal")
        '
        'LblCodPostal
        '
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(12, 204)
        Me.LblCodPostal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(92, 16)
        Me.LblCodPostal.TabIndex = 24
        Me.LblCodPostal.Text = "Código Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPaginaWeb
        '
        Me.TxtPaginaWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaginaWeb.BackColor = System.Drawing.Color.Empty
        Me.TxtPaginaWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxtPaginaWeb.DataBaseField = "Web"
        Me.TxtPaginaWeb.DataBaseValue = ""
        Me.TxtPaginaWeb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPaginaWeb.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPaginaWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaginaWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPaginaWeb.Location = New System.Drawing.Point(766, 320)
        Me.TxtPaginaWeb.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPaginaWeb.MaxLength = 50
        Me.TxtPaginaWeb.Name = "TxtPaginaWeb"
        Me.TxtPaginaWeb.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPaginaWeb.RelatedForm = Nothing
        Me.TxtPaginaWeb.RelatedTable = Nothing
        Me.TxtPaginaWeb.Size = New System.Drawing.Size(515, 22)
        Me.TxtPaginaWeb.TabIndex = 37
        '
        'txtTelfContacto
        '
        Me.txtTelfContacto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelfContacto.BackColor = System.Drawing.Color.Empty
        Me.txtTelfContacto.DataBaseField = "TelfContacto"
        Me.txtTelfContacto.DataBaseValue = ""
        Me.txtTelfContacto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtTelfContacto.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtTelfContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelfContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTelfContacto.Location = New System.Drawing.Point(766, 272)
        Me.txtTelfContacto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelfContacto.MaxLength = 15
        Me.txtTelfContacto.Name = "txtTelfContacto"
    End Sub

End Class
End Namespace
