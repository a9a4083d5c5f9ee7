Namespace Maestros.Clientes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCentrosAdministrativos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCentrosAdministrativos))
      Me.lblDomicilio = New FENLEREN.Windows.BaseControls.Label
      Me.txtDomicilio = New FENLEREN.Windows.BaseControls.TextBox
      Me.lblCorreoElectronico = New FENLEREN.Windows.BaseControls.Label
      Me.txtCorreoElectronico = New FENLEREN.Windows.BaseControls.TextBox
      Me.lblTelefono = New FENLEREN.Windows.BaseControls.Label
      Me.lblProvincia = New FENLEREN.Windows.BaseControls.Label
      Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox
      Me.lblPoblacion = New FENLEREN.Windows.BaseControls.Label
      Me.lblCP = New FENLEREN.Windows.BaseControls.Label
      Me.txtCP = New FENLEREN.Windows.BaseControls.TextBox
      Me.lblNombreResponsabla = New FENLEREN.Windows.BaseControls.Label
      Me.TxtApellidoResponsable2 = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtApellidoResponsable1 = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreResponsable = New FENLEREN.Windows.BaseControls.TextBox
      Me.lblApellidoResponsable1 = New FENLEREN.Windows.BaseControls.Label
      Me.lblApellidoResponsable2 = New FENLEREN.Windows.BaseControls.Label
      Me.lblCodigo = New FENLEREN.Windows.BaseControls.Label
      Me.lblNombre = New FENLEREN.Windows.BaseControls.Label
      Me.txtNombre = New FENLEREN.Windows.BaseControls.TextBox
      Me.txtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox
      Me.TCentrosAdmin = New FENLEREN.Data.Maestros.Clientes.CentrosAdministrativos
      Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
      Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
      Me.cmdBuscaCP = New Pribeza.WinForms.SearchButton
      Me.cboPoblacion = New FENLEREN.Windows.BaseControls.ComboBox
      Me.cboProvincia = New FENLEREN.Windows.BaseControls.ComboBox
      Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
      Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
      Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
      CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TableLayoutPanel5.SuspendLayout()
      Me.TableLayoutPanel8.SuspendLayout()
      Me.TableLayoutPanel6.SuspendLayout()
      Me.TableLayoutPanel11.SuspendLayout()
      Me.SuspendLayout()
      '
      'lblDomicilio
      '
      Me.lblDomicilio.AutoSize = True
      Me.lblDomicilio.BackColor = System.Drawing.SystemColors.Control
      Me.lblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblDomicilio.Location = New System.Drawing.Point(0, 0)
      Me.lblDomicilio.Margin = New System.Windows.Forms.Padding(0)
      Me.lblDomicilio.Name = "lblDomicilio"
      Me.lblDomicilio.Size = New System.Drawing.Size(272, 18)
      Me.lblDomicilio.TabIndex = 0
      Me.lblDomicilio.Text = "Domicilio"
      Me.lblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtDomicilio
      '
      Me.txtDomicilio.BackColor = System.Drawing.Color.Empty
      Me.txtDomicilio.DataBaseField = "Domicilio"
      Me.txtDomicilio.DataBaseValue = ""
      Me.txtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.txtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
      Me.txtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
      Me.txtDomicilio.Location = New System.Drawing.Point(3, 21)
      Me.txtDomicilio.MaxLength = 50
      Me.txtDomicilio.Name = "txtDomicilio"
      Me.txtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.txtDomicilio.RelatedForm = Nothing
      Me.txtDomicilio.RelatedTable = Nothing
      Me.txtDomicilio.Size = New System.Drawing.Size(266, 20)
      Me.txtDomicilio.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.txtDomicilio, "Domicilio del centro administrativo")
      '
      'lblCorreoElectronico
      '
      Me.lblCorreoElectronico.AutoSize = True
      Me.lblCorreoElectronico.BackColor = System.Drawing.SystemColors.Control
      Me.lblCorreoElectronico.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblCorreoElectronico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCorreoElectronico.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblCorreoElectronico.Location = New System.Drawing.Point(752, 0)
      Me.lblCorreoElectronico.Margin = New System.Windows.Forms.Padding(0)
      Me.lblCorreoElectronico.Name = "lblCorreoElectronico"
      Me.lblCorreoElectronico.Size = New System.Drawing.Size(188, 18)
      Me.lblCorreoElectronico.TabIndex = 6
      Me.lblCorreoElectronico.Text = "Correo Electrónico"
      Me.lblCorreoElectronico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtCorreoElectronico
      '
      Me.txtCorreoElectronico.BackColor = System.Drawing.Color.Empty
      Me.txtCorreoElectronico.DataBaseField = "email"
      Me.txtCorreoElectronico.DataBaseValue = ""
      Me.txtCorreoElectronico.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtCorreoElectronico.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.txtCorreoElectronico.FocusedBackColor = System.Drawing.Color.Empty
      Me.txtCorreoElectronico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtCorreoElectronico.ForeColor = System.Drawing.SystemColors.ControlText
      Me.txtCorreoElectronico.Location = New System.Drawing.Point(755, 21)
      Me.txtCorreoElectronico.MaxLength = 200
      Me.txtCorreoElectronico.Name = "txtCorreoElectronico"
      Me.txtCorreoElectronico.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.txtCorreoElectronico.RelatedForm = Nothing
      Me.txtCorreoElectronico.RelatedTable = Nothing
      Me.txtCorreoElectronico.Size = New System.Drawing.Size(182, 20)
      Me.txtCorreoElectronico.TabIndex = 7
      Me.MainToolTip.SetToolTip(Me.txtCorreoElectronico, "Correo electrónico del centro administrativo")
      '
      'lblTelefono
      '
      Me.lblTelefono.AutoSize = True
      Me.lblTelefono.BackColor = System.Drawing.SystemColors.Control
      Me.lblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblTelefono.Location = New System.Drawing.Point(564, 0)
      Me.lblTelefono.Margin = New System.Windows.Forms.Padding(0)
      Me.lblTelefono.Name = "lblTelefono"
      Me.lblTelefono.Size = New System.Drawing.Size(188, 18)
      Me.lblTelefono.TabIndex = 4
      Me.lblTelefono.Text = "Teléfono"
      Me.lblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblProvincia
      '
      Me.lblProvincia.AutoSize = True
      Me.lblProvincia.BackColor = System.Drawing.SystemColors.Control
      Me.lblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblProvincia.Location = New System.Drawing.Point(668, 0)
      Me.lblProvincia.Margin = New System.Windows.Forms.Padding(0)
      Me.lblProvincia.Name = "lblProvincia"
      Me.lblProvincia.Size = New System.Drawing.Size(51, 13)
      Me.lblProvincia.TabIndex = 2
      Me.lblProvincia.Text = "Provincia"
      Me.lblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'TxtTelefono
      '
      Me.TxtTelefono.BackColor = System.Drawing.Color.Empty
      Me.TxtTelefono.DataBaseField = "Telefono"
      Me.TxtTelefono.DataBaseValue = ""
      Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtTelefono.Location = New System.Drawing.Point(567, 21)
      Me.TxtTelefono.MaxLength = 25
      Me.TxtTelefono.Name = "TxtTelefono"
      Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtTelefono.RelatedForm = Nothing
      Me.TxtTelefono.RelatedTable = Nothing
      Me.TxtTelefono.Size = New System.Drawing.Size(182, 20)
      Me.TxtTelefono.TabIndex = 5
      Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono del centro administrativo")
      '
      'lblPoblacion
      '
      Me.lblPoblacion.AutoSize = True
      Me.lblPoblacion.BackColor = System.Drawing.SystemColors.Control
      Me.lblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblPoblacion.Location = New System.Drawing.Point(396, 0)
      Me.lblPoblacion.Margin = New System.Windows.Forms.Padding(0)
      Me.lblPoblacion.Name = "lblPoblacion"
      Me.lblPoblacion.Size = New System.Drawing.Size(272, 18)
      Me.lblPoblacion.TabIndex = 5
      Me.lblPoblacion.Text = "Población"
      Me.lblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblCP
      '
      Me.lblCP.AutoSize = True
      Me.lblCP.BackColor = System.Drawing.SystemColors.Control
      Me.lblCP.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCP.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblCP.Location = New System.Drawing.Point(272, 0)
      Me.lblCP.Margin = New System.Windows.Forms.Padding(0)
      Me.lblCP.Name = "lblCP"
      Me.lblCP.Size = New System.Drawing.Size(100, 18)
      Me.lblCP.TabIndex = 4
      Me.lblCP.Text = "Código Postal"
      Me.lblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtCP
      '
      Me.txtCP.BackColor = System.Drawing.Color.Empty
      Me.txtCP.DataBaseField = "CodPostal"
      Me.txtCP.DataBaseValue = ""
      Me.txtCP.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtCP.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.txtCP.FocusedBackColor = System.Drawing.Color.Empty
      Me.txtCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtCP.ForeColor = System.Drawing.SystemColors.ControlText
      Me.txtCP.IsRequired = True
      Me.txtCP.Location = New System.Drawing.Point(275, 21)
      Me.txtCP.MaxLength = 10
      Me.txtCP.Name = "txtCP"
      Me.txtCP.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.txtCP.RelatedForm = Nothing
      Me.txtCP.RelatedTable = Nothing
      Me.txtCP.Size = New System.Drawing.Size(94, 20)
      Me.txtCP.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.txtCP, "Código postal del centro administrativo")
      '
      'lblNombreResponsabla
      '
      Me.lblNombreResponsabla.AutoSize = True
      Me.lblNombreResponsabla.BackColor = System.Drawing.SystemColors.Control
      Me.lblNombreResponsabla.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblNombreResponsabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblNombreResponsabla.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblNombreResponsabla.Location = New System.Drawing.Point(0, 0)
      Me.lblNombreResponsabla.Margin = New System.Windows.Forms.Padding(0)
      Me.lblNombreResponsabla.Name = "lblNombreResponsabla"
      Me.lblNombreResponsabla.Size = New System.Drawing.Size(188, 18)
      Me.lblNombreResponsabla.TabIndex = 0
      Me.lblNombreResponsabla.Text = "Nombre del responsable"
      Me.lblNombreResponsabla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'TxtApellidoResponsable2
      '
      Me.TxtApellidoResponsable2.BackColor = System.Drawing.Color.Empty
      Me.TxtApellidoResponsable2.DataBaseField = "Apellido2"
      Me.TxtApellidoResponsable2.DataBaseValue = ""
      Me.TxtApellidoResponsable2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtApellidoResponsable2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtApellidoResponsable2.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtApellidoResponsable2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtApellidoResponsable2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtApellidoResponsable2.Location = New System.Drawing.Point(379, 21)
      Me.TxtApellidoResponsable2.MaxLength = 50
      Me.TxtApellidoResponsable2.Name = "TxtApellidoResponsable2"
      Me.TxtApellidoResponsable2.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtApellidoResponsable2.RelatedForm = Nothing
      Me.TxtApellidoResponsable2.RelatedTable = Nothing
      Me.TxtApellidoResponsable2.Size = New System.Drawing.Size(182, 20)
      Me.TxtApellidoResponsable2.TabIndex = 5
      Me.MainToolTip.SetToolTip(Me.TxtApellidoResponsable2, "Segundo apellido del responsable del centro administrativo")
      '
      'TxtApellidoResponsable1
      '
      Me.TxtApellidoResponsable1.BackColor = System.Drawing.Color.Empty
      Me.TxtApellidoResponsable1.DataBaseField = "Apellido1"
      Me.TxtApellidoResponsable1.DataBaseValue = ""
      Me.TxtApellidoResponsable1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtApellidoResponsable1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtApellidoResponsable1.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtApellidoResponsable1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtApellidoResponsable1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtApellidoResponsable1.Location = New System.Drawing.Point(191, 21)
      Me.TxtApellidoResponsable1.MaxLength = 50
      Me.TxtApellidoResponsable1.Name = "TxtApellidoResponsable1"
      Me.TxtApellidoResponsable1.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtApellidoResponsable1.RelatedForm = Nothing
      Me.TxtApellidoResponsable1.RelatedTable = Nothing
      Me.TxtApellidoResponsable1.Size = New System.Drawing.Size(182, 20)
      Me.TxtApellidoResponsable1.TabIndex = 3
      Me.MainToolTip.SetToolTip(Me.TxtApellidoResponsable1, "Primer apellido del responsable del centro administrativo")
      '
      'TxtNombreResponsable
      '
      Me.TxtNombreResponsable.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreResponsable.DataBaseField = "Responsable"
      Me.TxtNombreResponsable.DataBaseValue = ""
      Me.TxtNombreResponsable.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreResponsable.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreResponsable.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreResponsable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreResponsable.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreResponsable.Location = New System.Drawing.Point(3, 21)
      Me.TxtNombreResponsable.MaxLength = 50
      Me.TxtNombreResponsable.Name = "TxtNombreResponsable"
      Me.TxtNombreResponsable.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreResponsable.RelatedForm = Nothing
      Me.TxtNombreResponsable.RelatedTable = Nothing
      Me.TxtNombreResponsable.Size = New System.Drawing.Size(182, 20)
      Me.TxtNombreResponsable.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.TxtNombreResponsable, "Nombre del responsable del centro administrativo")
      '
      'lblApellidoResponsable1
      '
      Me.lblApellidoResponsable1.AutoSize = True
      Me.lblApellidoResponsable1.BackColor = System.Drawing.SystemColors.Control
      Me.lblApellidoResponsable1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblApellidoResponsable1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblApellidoResponsable1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblApellidoResponsable1.Location = New System.Drawing.Point(188, 0)
      Me.lblApellidoResponsable1.Margin = New System.Windows.Forms.Padding(0)
      Me.lblApellidoResponsable1.Name = "lblApellidoResponsable1"
      Me.lblApellidoResponsable1.Size = New System.Drawing.Size(188, 18)
      Me.lblApellidoResponsable1.TabIndex = 1
      Me.lblApellidoResponsable1.Text = "Primer apellido"
      Me.lblApellidoResponsable1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblApellidoResponsable2
      '
      Me.lblApellidoResponsable2.AutoSize = True
      Me.lblApellidoResponsable2.BackColor = System.Drawing.SystemColors.Control
      Me.lblApellidoResponsable2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblApellidoResponsable2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblApellidoResponsable2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblApellidoResponsable2.Location = New System.Drawing.Point(376, 0)
      Me.lblApellidoResponsable2.Margin = New System.Windows.Forms.Padding(0)
      Me.lblApellidoResponsable2.Name = "lblApellidoResponsable2"
      Me.lblApellidoResponsable2.Size = New System.Drawing.Size(188, 18)
      Me.lblApellidoResponsable2.TabIndex = 2
      Me.lblApellidoResponsable2.Text = "Segundo apellido"
      Me.lblApellidoResponsable2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblCodigo
      '
      Me.lblCodigo.AutoSize = True
      Me.lblCodigo.BackColor = System.Drawing.SystemColors.Control
      Me.lblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblCodigo.Location = New System.Drawing.Point(0, 0)
      Me.lblCodigo.Margin = New System.Windows.Forms.Padding(0)
      Me.lblCodigo.Name = "lblCodigo"
      Me.lblCodigo.Size = New System.Drawing.Size(100, 18)
      Me.lblCodigo.TabIndex = 0
      Me.lblCodigo.Text = "Código"
      Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblNombre
      '
      Me.lblNombre.AutoSize = True
      Me.lblNombre.BackColor = System.Drawing.SystemColors.Control
      Me.lblNombre.Dock = System.Windows.Forms.DockStyle.Fill
      Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblNombre.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblNombre.Location = New System.Drawing.Point(100, 0)
      Me.lblNombre.Margin = New System.Windows.Forms.Padding(0)
      Me.lblNombre.Name = "lblNombre"
      Me.lblNombre.Size = New System.Drawing.Size(905, 18)
      Me.lblNombre.TabIndex = 2
      Me.lblNombre.Text = "Nombre del centro"
      Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtNombre
      '
      Me.txtNombre.BackColor = System.Drawing.Color.Empty
      Me.txtNombre.DataBaseField = "Nombre"
      Me.txtNombre.DataBaseValue = ""
      Me.txtNombre.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(0)
      Me.txtNombre.FocusedBackColor = System.Drawing.Color.Empty
      Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtNombre.ForeColor = System.Drawing.SystemColors.ControlText
      Me.ErrorProvider.SetIconPadding(Me.txtNombre, -20)
      Me.txtNombre.IsRequired = True
      Me.txtNombre.Location = New System.Drawing.Point(103, 21)
      Me.txtNombre.MaxLength = 50
      Me.txtNombre.Name = "txtNombre"
      Me.txtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.txtNombre.RelatedForm = Nothing
      Me.txtNombre.RelatedTable = Nothing
      Me.txtNombre.Size = New System.Drawing.Size(899, 20)
      Me.txtNombre.TabIndex = 3
      Me.MainToolTip.SetToolTip(Me.txtNombre, "Nombre del centro administrativo")
      '
      'txtCodigo
      '
      Me.txtCodigo.AcceptsReturn = False
      Me.txtCodigo.AcceptsTab = False
      Me.txtCodigo.AutoCompleteCustomSource = False
      Me.txtCodigo.AutoCompleteMode = False
      Me.txtCodigo.AutoCompleteSource = False
      Me.txtCodigo.AutoFill = False
      Me.txtCodigo.BackColor = System.Drawing.SystemColors.Window
      Me.txtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.txtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.txtCodigo.FocusedBackColor = System.Drawing.Color.Azure
      Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.txtCodigo.Lines = False
      Me.txtCodigo.Location = New System.Drawing.Point(3, 21)
      Me.txtCodigo.MaxLength = 9
      Me.txtCodigo.Name = "txtCodigo"
      Me.txtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.txtCodigo.ScrollBars = False
      Me.txtCodigo.Size = New System.Drawing.Size(94, 20)
      Me.txtCodigo.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.txtCodigo, "Código/Identificador del centro administrativo. Longitud máxima de 9 caracteres.")
      '
      'TCentrosAdmin
      '
      Me.TCentrosAdmin.FixedLenght = False
      Me.TCentrosAdmin.MaxIdLenght = CType(9, Byte)
      Me.TCentrosAdmin.QuickMaxRegisters = CType(30, Short)
      Me.TCentrosAdmin.TableName = "CentrosAdmin"
      '
      'TableLayoutPanel5
      '
      Me.TableLayoutPanel5.ColumnCount = 1
      Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel8, 0, 1)
      Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel6, 0, 0)
      Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel11, 0, 2)
      Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 31)
      Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
      Me.TableLayoutPanel5.RowCount = 4
      Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
      Me.TableLayoutPanel5.Size = New System.Drawing.Size(940, 176)
      Me.TableLayoutPanel5.TabIndex = 2
      '
      'TableLayoutPanel8
      '
      Me.TableLayoutPanel8.ColumnCount = 5
      Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
      Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
      Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.TableLayoutPanel8.Controls.Add(Me.txtDomicilio, 0, 1)
      Me.TableLayoutPanel8.Controls.Add(Me.lblProvincia, 4, 0)
      Me.TableLayoutPanel8.Controls.Add(Me.lblDomicilio, 0, 0)
      Me.TableLayoutPanel8.Controls.Add(Me.lblCP, 1, 0)
      Me.TableLayoutPanel8.Controls.Add(Me.txtCP, 1, 1)
      Me.TableLayoutPanel8.Controls.Add(Me.lblPoblacion, 3, 0)
      Me.TableLayoutPanel8.Controls.Add(Me.cmdBuscaCP, 2, 1)
      Me.TableLayoutPanel8.Controls.Add(Me.cboPoblacion, 3, 1)
      Me.TableLayoutPanel8.Controls.Add(Me.cboProvincia, 4, 1)
      Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 45)
      Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
      Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
      Me.TableLayoutPanel8.RowCount = 2
      Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
      Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.TableLayoutPanel8.Size = New System.Drawing.Size(940, 45)
      Me.TableLayoutPanel8.TabIndex = 2
      '
      'cmdBuscaCP
      '
      Me.cmdBuscaCP.Dock = System.Windows.Forms.DockStyle.Fill
      Me.cmdBuscaCP.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
      Me.cmdBuscaCP.Location = New System.Drawing.Point(373, 21)
      Me.cmdBuscaCP.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
      Me.cmdBuscaCP.Name = "cmdBuscaCP"
      Me.cmdBuscaCP.Size = New System.Drawing.Size(21, 21)
      Me.cmdBuscaCP.TabIndex = 6
      Me.cmdBuscaCP.TextBox = Nothing
      Me.MainToolTip.SetToolTip(Me.cmdBuscaCP, "Seleccione un código postal")
      '
      'cboPoblacion
      '
      Me.cboPoblacion.BackColor = System.Drawing.Color.Empty
      Me.cboPoblacion.ContentType = CType(0, Pribeza.WinForms.DbContentType)
      Me.cboPoblacion.DataBaseField = Nothing
      Me.cboPoblacion.DataBaseValue = ""
      Me.cboPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
      Me.cboPoblacion.FocusedBackColor = System.Drawing.Color.Azure
      Me.cboPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cboPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cboPoblacion.Location = New System.Drawing.Point(399, 21)
      Me.cboPoblacion.Name = "cboPoblacion"
      Me.cboPoblacion.RelatedForm = Nothing
      Me.cboPoblacion.Size = New System.Drawing.Size(266, 21)
      Me.cboPoblacion.TabIndex = 7
      Me.MainToolTip.SetToolTip(Me.cboPoblacion, "Población en la que se ubica el centro administrativo")
      '
      'cboProvincia
      '
      Me.cboProvincia.BackColor = System.Drawing.Color.Empty
      Me.cboProvincia.ContentType = CType(0, Pribeza.WinForms.DbContentType)
      Me.cboProvincia.DataBaseField = Nothing
      Me.cboProvincia.DataBaseValue = ""
      Me.cboProvincia.Dock = System.Windows.Forms.DockStyle.Fill
      Me.cboProvincia.FocusedBackColor = System.Drawing.Color.Azure
      Me.cboProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cboProvincia.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cboProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
      Me.cboProvincia.Location = New System.Drawing.Point(671, 21)
      Me.cboProvincia.Name = "cboProvincia"
      Me.cboProvincia.RelatedForm = Nothing
      Me.cboProvincia.Size = New System.Drawing.Size(266, 21)
      Me.cboProvincia.TabIndex = 8
      Me.MainToolTip.SetToolTip(Me.cboProvincia, "Provincia en la que se ubica el centro administrativo")
      '
      'TableLayoutPanel6
      '
      Me.TableLayoutPanel6.ColumnCount = 2
      Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
      Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
      Me.TableLayoutPanel6.Controls.Add(Me.txtNombre, 1, 1)
      Me.TableLayoutPanel6.Controls.Add(Me.lblNombre, 1, 0)
      Me.TableLayoutPanel6.Controls.Add(Me.lblCodigo, 0, 0)
      Me.TableLayoutPanel6.Controls.Add(Me.txtCodigo, 0, 1)
      Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
      Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
      Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
      Me.TableLayoutPanel6.RowCount = 2
      Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
      Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.TableLayoutPanel6.Size = New System.Drawing.Size(940, 45)
      Me.TableLayoutPanel6.TabIndex = 0
      '
      'TableLayoutPanel11
      '
      Me.TableLayoutPanel11.ColumnCount = 5
      Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
      Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
      Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
      Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
      Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
      Me.TableLayoutPanel11.Controls.Add(Me.lblCorreoElectronico, 4, 0)
      Me.TableLayoutPanel11.Controls.Add(Me.txtCorreoElectronico, 4, 1)
      Me.TableLayoutPanel11.Controls.Add(Me.TxtApellidoResponsable2, 2, 1)
      Me.TableLayoutPanel11.Controls.Add(Me.lblNombreResponsabla, 0, 0)
      Me.TableLayoutPanel11.Controls.Add(Me.lblTelefono, 3, 0)
      Me.TableLayoutPanel11.Controls.Add(Me.lblApellidoResponsable2, 2, 0)
      Me.TableLayoutPanel11.Controls.Add(Me.TxtTelefono, 3, 1)
      Me.TableLayoutPanel11.Controls.Add(Me.TxtApellidoResponsable1, 1, 1)
      Me.TableLayoutPanel11.Controls.Add(Me.TxtNombreResponsable, 0, 1)
      Me.TableLayoutPanel11.Controls.Add(Me.lblApellidoResponsable1, 1, 0)
      Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TableLayoutPanel11.Location = New System.Drawing.Point(0, 90)
      Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(0)
      Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
      Me.TableLayoutPanel11.RowCount = 2
      Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
      Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.TableLayoutPanel11.Size = New System.Drawing.Size(940, 45)
      Me.TableLayoutPanel11.TabIndex = 5
      '
      'TPoblaciones
      '
      Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
      Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
      Me.TPoblaciones.TableName = "Poblaciones"
      '
      'FrmCentrosAdministrativos
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.ClientSize = New System.Drawing.Size(940, 207)
      Me.Controls.Add(Me.TableLayoutPanel5)
      Me.DB = Me.TCentrosAdmin
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.IDTextBox = Me.txtCodigo
      Me.Name = "FrmCentrosAdministrativos"
      Me.Text = "Centros Administrativos"
      Me.Controls.SetChildIndex(Me.TableLayoutPanel5, 0)
      CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TableLayoutPanel5.ResumeLayout(False)
      Me.TableLayoutPanel8.ResumeLayout(False)
      Me.TableLayoutPanel8.PerformLayout()
      Me.TableLayoutPanel6.ResumeLayout(False)
      Me.TableLayoutPanel6.PerformLayout()
      Me.TableLayoutPanel11.ResumeLayout(False)
      Me.TableLayoutPanel11.PerformLayout()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
    Friend WithEvents lblDomicilio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblTelefono As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblCorreoElectronico As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtCorreoElectronico As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents txtCP As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtApellidoResponsable2 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtApellidoResponsable1 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreResponsable As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents txtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents txtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents lblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblCP As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblNombreResponsabla As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblApellidoResponsable1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblApellidoResponsable2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TCentrosAdmin As FENLEREN.Data.Maestros.Clientes.CentrosAdministrativos
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdBuscaCP As Pribeza.WinForms.SearchButton
    Friend WithEvents cboPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents cboProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
End Class
End Namespace
