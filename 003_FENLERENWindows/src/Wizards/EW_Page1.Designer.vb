Namespace Wizards
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EW_Page1
    Inherits Pribeza.WinForms.WizardPage

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFax = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblEmail = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFax = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblGrupo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPoblacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtProvincia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbGroups = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.SuspendLayout()
        '
        'LblDomicilio
        '
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(12, 88)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(108, 20)
        Me.LblDomicilio.TabIndex = 8
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodPostal
        '
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(12, 140)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(108, 20)
        Me.LblCodPostal.TabIndex = 12
        Me.LblCodPostal.Text = "Código Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDomicilio.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDomicilio.DataBaseField = "Domicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(126, 88)
        Me.TxtDomicilio.MaxLength = 100
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(383, 20)
        Me.TxtDomicilio.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio Fiscal de la empresa")
        '
        'LblPoblacion
        '
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(11, 114)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(108, 20)
        Me.LblPoblacion.TabIndex = 10
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodPostal
        '
        Me.TxtCodPostal.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodPostal.DataBaseField = "CP"
        Me.TxtCodPostal.DataBaseValue = ""
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(126, 140)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodPostal.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Código postal de la empresa")
        '
        'LblNif
        '
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(12, 9)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(108, 20)
        Me.LblNif.TabIndex = 0
        Me.LblNif.Text = "NIF/DNI"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(12, 36)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(108, 20)
        Me.LblNombreFiscal.TabIndex = 4
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreFiscal.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNombreFiscal.DataBaseField = "NombreFiscal"
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(126, 36)
        Me.TxtNombreFiscal.MaxLength = 200
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(383, 20)
        Me.TxtNombreFiscal.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal de la empresa")
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNif.DataBaseField = "CIF"
        Me.TxtNif.DataBaseValue = ""
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(126, 10)
        Me.TxtNif.MaxLength = 15
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(118, 20)
        Me.TxtNif.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNif, "NIF / DNI de la empresa")
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(12, 62)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(108, 20)
        Me.LblNombreComercial.TabIndex = 6
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreComercial.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNombreComercial.DataBaseField = "NombreComercial"
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(126, 62)
        Me.TxtNombreComercial.MaxLength = 200
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(383, 20)
        Me.TxtNombreComercial.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre Comercial de la empresa")
        '
        'LblTelefono
        '
        Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(12, 192)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(108, 20)
        Me.LblTelefono.TabIndex = 18
        Me.LblTelefono.Text = "Teléfono"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFax
        '
        Me.LblFax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFax.BackColor = System.Drawing.SystemColors.Control
        Me.LblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFax.Location = New System.Drawing.Point(323, 192)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(42, 20)
        Me.LblFax.TabIndex = 20
        Me.LblFax.Text = "Fax"
        Me.LblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTelefono
        '
        Me.TxtTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTelefono.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTelefono.DataBaseField = "Tlf"
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(126, 192)
        Me.TxtTelefono.MaxLength = 25
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(191, 20)
        Me.TxtTelefono.TabIndex = 19
        Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono principal de contacto con la empresa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esto suele ser el teléfono de cabecera.")
        '
        'LblEmail
        '
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(11, 166)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(108, 20)
        Me.LblEmail.TabIndex = 16
        Me.LblEmail.Text = "Dirección e-mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEmail
        '
        Me.TxtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail.DataBaseField = "Email"
        Me.TxtEmail.DataBaseValue = ""
        Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(126, 166)
        Me.TxtEmail.MaxLength = 50
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(383, 20)
        Me.TxtEmail.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección e-mail de contacto principal." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esto suele ser el buzón para contacto con la administración de " & _
        "la empresa")
        '
        'TxtFax
        '
        Me.TxtFax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFax.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFax.DataBaseField = "Fax"
        Me.TxtFax.DataBaseValue = ""
        Me.TxtFax.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFax.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFax.Location = New System.Drawing.Point(371, 192)
        Me.TxtFax.MaxLength = 15
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtFax.RelatedForm = Nothing
        Me.TxtFax.RelatedTable = Nothing
        Me.TxtFax.Size = New System.Drawing.Size(138, 20)
        Me.TxtFax.TabIndex = 21
        Me.MainToolTip.SetToolTip(Me.TxtFax, "Indica el Fax para contactar con la empresa.")
        '
        'LblGrupo
        '
        Me.LblGrupo.BackColor = System.Drawing.SystemColors.Control
        Me.LblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGrupo.Location = New System.Drawing.Point(250, 10)
        Me.LblGrupo.Name = "LblGrupo"
        Me.LblGrupo.Size = New System.Drawing.Size(53, 20)
        Me.LblGrupo.TabIndex = 2
        Me.LblGrupo.Text = "Grupo"
        Me.LblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPoblacion
        '
        Me.TxtPoblacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPoblacion.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPoblacion.DataBaseField = "Poblacion"
        Me.TxtPoblacion.DataBaseValue = ""
        Me.TxtPoblacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPoblacion.Location = New System.Drawing.Point(126, 114)
        Me.TxtPoblacion.MaxLength = 100
        Me.TxtPoblacion.Name = "TxtPoblacion"
        Me.TxtPoblacion.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtPoblacion.RelatedForm = Nothing
        Me.TxtPoblacion.RelatedTable = Nothing
        Me.TxtPoblacion.Size = New System.Drawing.Size(383, 20)
        Me.TxtPoblacion.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtPoblacion, "Población fiscal de la empresa")
        '
        'TxtProvincia
        '
        Me.TxtProvincia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProvincia.BackColor = System.Drawing.SystemColors.Window
        Me.TxtProvincia.DataBaseField = "Provincia"
        Me.TxtProvincia.DataBaseValue = ""
        Me.TxtProvincia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtProvincia.Location = New System.Drawing.Point(280, 140)
        Me.TxtProvincia.MaxLength = 100
        Me.TxtProvincia.Name = "TxtProvincia"
        Me.TxtProvincia.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtProvincia.RelatedForm = Nothing
        Me.TxtProvincia.RelatedTable = Nothing
        Me.TxtProvincia.Size = New System.Drawing.Size(229, 20)
        Me.TxtProvincia.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtProvincia, "Procincia de la empresa")
        '
        'CmbGroups
        '
        Me.CmbGroups.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbGroups.BackColor = System.Drawing.Color.Empty
        Me.CmbGroups.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbGroups.DataBaseField = Nothing
        Me.CmbGroups.DataBaseValue = ""
        Me.CmbGroups.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGroups.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbGroups.FormattingEnabled = True
        Me.CmbGroups.Location = New System.Drawing.Point(309, 9)
        Me.CmbGroups.Name = "CmbGroups"
        Me.CmbGroups.RelatedForm = Nothing
        Me.CmbGroups.Size = New System.Drawing.Size(200, 21)
        Me.CmbGroups.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbGroups, "Nombre del grupo empresarial al que pertenece la empresa, si pertenece a alguno." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará para agrupar las empresas en el " & _
        "selector de empresa.")
        '
        'LblProvincia
        '
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(206, 140)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(69, 20)
        Me.LblProvincia.TabIndex = 14
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EW_Page1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 227)
        Me.Controls.Add(Me.CmbGroups)
        Me.Controls.Add(Me.LblProvincia)
        Me.Controls.Add(Me.LblGrupo)
        Me.Controls.Add(Me.LblEmail)
        Me.Controls.Add(Me.LblNif)
        Me.Controls.Add(Me.LblFax)
        Me.Controls.Add(Me.TxtEmail)
        Me.Controls.Add(Me.TxtNif)
        Me.Controls.Add(Me.LblTelefono)
        Me.Controls.Add(Me.LblCodPostal)
        Me.Controls.Add(Me.LblDomicilio)
        Me.Controls.Add(Me.TxtFax)
        Me.Controls.Add(Me.TxtTelefono)
        Me.Controls.Add(Me.LblNombreFiscal)
        Me.Controls.Add(Me.TxtDomicilio)
        Me.Controls.Add(Me.TxtNombreFiscal)
        Me.Controls.Add(Me.LblPoblacion)
        Me.Controls.Add(Me.TxtProvincia)
        Me.Controls.Add(Me.TxtPoblacion)
        Me.Controls.Add(Me.TxtNombreComercial)
        Me.Controls.Add(Me.TxtCodPostal)
        Me.Controls.Add(Me.LblNombreComercial)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "EW_Page1"
        Me.Text = "EW_Page1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblDomicilio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCodPostal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodPostal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNif As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreComercial As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTelefono As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFax As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblEmail As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtEmail As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtFax As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblGrupo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtPoblacion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtProvincia As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmbGroups As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label

End Class
End Namespace
