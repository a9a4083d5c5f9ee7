Imports Pribeza.WinForms

Namespace Herramientas
Partial Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfiguracion))
        Dim Relacion1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim Relacion15 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtCtaVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaVentas.RelatedTable = Me.TPgc
        Me.TxtCtaVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaVentas.TabIndex = 7
        Me.TxtCtaVentas.Tag = "70"
        Me.MainToolTip.SetToolTip(Me.TxtCtaVentas, "Cuenta contable de ventas  que se usará para el registro de la base de facturas e" &
        "mitidas")
        Me.CmdCtaIvaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaIvaVentas.Image = CType(resources.GetObject("CmdCtaIvaVentas.Image"), System.Drawing.Image)
        Me.CmdCtaIvaVentas.Location = New System.Drawing.Point(849, 62)
        Me.CmdCtaIvaVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaIvaVentas.Name = "CmdCtaIvaVentas"
        Me.CmdCtaIvaVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaIvaVentas.TabIndex = 15
        Me.CmdCtaIvaVentas.Text = "SearchButton1"
        Me.CmdCtaIvaVentas.TextBox = Me.TxtCtaIvaVentas
        '
        'TxtCtaIvaVentas
        '
        Me.TxtCtaIvaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaIvaVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaIvaVentas.DataBaseField = "CtaIVAVentas"
        Me.TxtCtaIvaVentas.DataBaseValue = ""
        Me.TxtCtaIvaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaIvaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaIvaVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaIvaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaIvaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaIvaVentas.Location = New System.Drawing.Point(719, 62)
        Me.TxtCtaIvaVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaIvaVentas.MaxLength = 0
        Me.TxtCtaIvaVentas.Name = "TxtCtaIvaVentas"
        Me.TxtCtaIvaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion1.FieldName = "Nombre"
        Relacion1.RelatedControl = Me.TxtNombreCtaIvaVentas
        Me.TxtCtaIvaVentas.RelatedFields.Add(Relacion1)
        Me.TxtCtaIvaVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaIvaVentas.RelatedTable = Me.TPgc
        Me.TxtCtaIvaVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaIvaVentas.TabIndex = 14
        Me.TxtCtaIvaVentas.Tag = "477"
        '
        'CmdCtaReqVentas
        '
        Me.CmdCtaReqVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaReqVentas.Image = CType(resources.GetObject("CmdCtaReqVentas.Image"), System.Drawing.Image)
        Me.CmdCtaReqVentas.Location = New System.Drawing.Point(849, 95)
        Me.CmdCtaReqVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaReqVentas.Name = "CmdCtaReqVentas"
        Me.CmdCtaReqVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaReqVentas.TabIndex = 22
        Me.CmdCtaReqVentas.Text = "SearchButton1"
        Me.CmdCtaReqVentas.TextBox = Me.TxtCtaReqVentas
        '
        'TxtCtaReqVentas
        '
        Me.TxtCtaReqVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaReqVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaReqVentas.DataBaseField = "CtaReqVentas"
        Me.TxtCtaReqVentas.DataBaseValue = ""
        Me.TxtCtaReqVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaReqVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaReqVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaReqVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaReqVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaReqVentas.Location = New System.Drawing.Point(719, 95)
        Me.TxtCtaReqVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaReqVentas.MaxLength = 0
        Me.TxtCtaReqVentas.Name = "TxtCtaReqVentas"
        Me.TxtCtaReqVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion2.FieldName = "Nombre"
        Relacion2.RelatedControl = Me.TxtNombreCtaReqVentas
        Me.TxtCtaReqVentas.RelatedFields.Add(Relacion2)
        Me.TxtCtaReqVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaReqVentas.RelatedTable = Me.TPgc
        Me.TxtCtaReqVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaReqVentas.TabIndex = 21
        Me.TxtCtaReqVentas.Tag = "477"
        Me.MainToolTip.SetToolTip(Me.TxtCtaReqVentas, "Cuenta contable por defecto para el Recargo de Equivalencia de las Facturas Emiti" &
        "das")
        '
        'CmdCtaDtoPpCompras
        '
        Me.CmdCtaDtoPpCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaDtoPpCompras.Image = CType(resources.GetObject("CmdCtaDtoPpCompras.Image"), System.Drawing.Image)
        Me.CmdCtaDtoPpCompras.Location = New System.Drawing.Point(267, 161)
        Me.CmdCtaDtoPpCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaDtoPpCompras.Name = "CmdCtaDtoPpCompras"
        Me.CmdCtaDtoPpCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaDtoPpCompras.TabIndex = 33
        Me.CmdCtaDtoPpCompras.Text = "SearchButton1"
        Me.CmdCtaDtoPpCompras.TextBox = Me.TxtCtaDtoPpCompras
        '
        'TxtCtaDtoPpCompras
        '
        Me.TxtCtaDtoPpCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaDtoPpCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaDtoPpCompras.DataBaseField = "CtaDtoPpCompras"
        Me.TxtCtaDtoPpCompras.DataBaseValue = ""
        Me.TxtCtaDtoPpCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaDtoPpCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaDtoPpCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaDtoPpCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaDtoPpCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaDtoPpCompras.Location = New System.Drawing.Point(137, 161)
        Me.TxtCtaDtoPpCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaDtoPpCompras.MaxLength = 0
        Me.TxtCtaDtoPpCompras.Name = "TxtCtaDtoPpCompras"
        Me.TxtCtaDtoPpCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion3.FieldName = "Nombre"
        Relacion3.RelatedControl = Me.TxtNombreCtaDtoPpCompras
        Me.TxtCtaDtoPpCompras.RelatedFields.Add(Relacion3)
        Me.TxtCtaDtoPpCompras.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaDtoPpCompras.RelatedTable = Me.TPgc
        Me.TxtCtaDtoPpCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaDtoPpCompras.TabIndex = 32
        Me.TxtCtaDtoPpCompras.Tag = "606"
        Me.MainToolTip.SetToolTip(Me.TxtCtaDtoPpCompras, "Cuenta contable por defecto para el Desctuento por Pronto pago de las Facturas Re" &
        "cibidas")
        '
        'LblCuentasCompras
        '
        Me.LblCuentasCompras.AutoSize = True
        Me.LblCuentasCompras.BackColor = System.Drawing.Color.LightGreen
        Me.LblCuentasCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpCuentasContables.SetColumnSpan(Me.LblCuentasCompras, 3)
        Me.LblCuentasCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentasCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblCuentasCompras.ForeColor = System.Drawing.Color.Navy
        Me.LblCuentasCompras.Location = New System.Drawing.Point(137, 0)
        Me.LblCuentasCompras.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCuentasCompras.Name = "LblCuentasCompras"
        Me.LblCuentasCompras.Size = New System.Drawing.Size(574, 25)
        Me.LblCuentasCompras.TabIndex = 1
        Me.LblCuentasCompras.Text = "Cuentas Contables por defecto para compras"
        Me.LblCuentasCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCuentasVentas
        '
        Me.LblCuentasVentas.AutoSize = True
        Me.LblCuentasVentas.BackColor = System.Drawing.Color.LightGreen
        Me.LblCuentasVentas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpCuentasContables.SetColumnSpan(Me.LblCuentasVentas, 3)
        Me.LblCuentasVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentasVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblCuentasVentas.ForeColor = System.Drawing.Color.Navy
        Me.LblCuentasVentas.Location = New System.Drawing.Point(719, 0)
        Me.LblCuentasVentas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCuentasVentas.Name = "LblCuentasVentas"
        Me.LblCuentasVentas.Size = New System.Drawing.Size(575, 25)
        Me.LblCuentasVentas.TabIndex = 2
        Me.LblCuentasVentas.Text = "Cuentas Contables por defecto para Ventas"
        Me.LblCuentasVentas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCtaRetencionesCompras
        '
        Me.TxtCtaRetencionesCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaRetencionesCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaRetencionesCompras.DataBaseField = "CtaRetencionCompras"
        Me.TxtCtaRetencionesCompras.DataBaseValue = ""
        Me.TxtCtaRetencionesCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaRetencionesCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaRetencionesCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaRetencionesCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaRetencionesCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaRetencionesCompras.Location = New System.Drawing.Point(137, 194)
        Me.TxtCtaRetencionesCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaRetencionesCompras.MaxLength = 0
        Me.TxtCtaRetencionesCompras.Name = "TxtCtaRetencionesCompras"
        Me.TxtCtaRetencionesCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion4.FieldName = "Nombre"
        Relacion4.RelatedControl = Me.TxtNombreCtaRetencionesCompras
        Me.TxtCtaRetencionesCompras.RelatedFields.Add(Relacion4)
        Me.TxtCtaRetencionesCompras.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaRetencionesCompras.RelatedTable = Me.TPgc
        Me.TxtCtaRetencionesCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaRetencionesCompras.TabIndex = 39
        Me.TxtCtaRetencionesCompras.Tag = "6"
        Me.MainToolTip.SetToolTip(Me.TxtCtaRetencionesCompras, "Cuenta contable por defecto para las Retenciones Comerciales de las Facturas Reci" &
        "bidas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No confundir con el Impu" &
        "esto de Retención sobre las Personas Físicas (IRPF).")
        '
        'TxtCtaIRPFCompras
        '
        Me.TxtCtaIRPFCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaIRPFCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaIRPFCompras.DataBaseField = "CtaIrpfCompras"
        Me.TxtCtaIRPFCompras.DataBaseValue = ""
        Me.TxtCtaIRPFCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaIRPFCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaIRPFCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaIRPFCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaIRPFCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaIRPFCompras.Location = New System.Drawing.Point(137, 227)
        Me.TxtCtaIRPFCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaIRPFCompras.MaxLength = 0
        Me.TxtCtaIRPFCompras.Name = "TxtCtaIRPFCompras"
        Me.TxtCtaIRPFCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion5.FieldName = "Nombre"
        Relacion5.RelatedControl = Me.TxtNombreCtaIRPFCompras
        Me.TxtCtaIRPFCompras.RelatedFields.Add(Relacion5)
        Me.TxtCtaIRPFCompras.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaIRPFCompras.RelatedTable = Me.TPgc
        Me.TxtCtaIRPFCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaIRPFCompras.TabIndex = 46
        Me.TxtCtaIRPFCompras.Tag = "475"
        Me.MainToolTip.SetToolTip(Me.TxtCtaIRPFCompras, "Cuenta contable por defecto para el Impuesto de Retenciones sobre las Personas Fí" &
        "sicas (IRPF) de las Facturas Recibidas.")
        '
        'TxtCtaPortesCompras
        '
        Me.TxtCtaPortesCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaPortesCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaPortesCompras.DataBaseField = "CtaPortesCompras"
        Me.TxtCtaPortesCompras.DataBaseValue = ""
        Me.TxtCtaPortesCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaPortesCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaPortesCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaPortesCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaPortesCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaPortesCompras.Location = New System.Drawing.Point(137, 260)
        Me.TxtCtaPortesCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaPortesCompras.MaxLength = 0
        Me.TxtCtaPortesCompras.Name = "TxtCtaPortesCompras"
        Me.TxtCtaPortesCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion6.FieldName = "Nombre"
        Relacion6.RelatedControl = Me.TxtNombreCtaPortesCompras
        Me.TxtCtaPortesCompras.RelatedFields.Add(Relacion6)
        Me.TxtCtaPortesCompras.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaPortesCompras.RelatedTable = Me.TPgc
        Me.TxtCtaPortesCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaPortesCompras.TabIndex = 53
        Me.TxtCtaPortesCompras.Tag = "62"
        Me.MainToolTip.SetToolTip(Me.TxtCtaPortesCompras, "Cuenta contable por defecto para los portes de las Facturas Recibidas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C" &
        "uando no se especifique, se considerarán los portes como mayor gasto.")
        '
        'TxtCtaDtoPpVentas
        '
        Me.TxtCtaDtoPpVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaDtoPpVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaDtoPpVentas.DataBaseField = "CtaDtoPpVentas"
        Me.TxtCtaDtoPpVentas.DataBaseValue = ""
        Me.TxtCtaDtoPpVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaDtoPpVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaDtoPpVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaDtoPpVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaDtoPpVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaDtoPpVentas.Location = New System.Drawing.Point(719, 161)
        Me.TxtCtaDtoPpVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaDtoPpVentas.MaxLength = 0
        Me.TxtCtaDtoPpVentas.Name = "TxtCtaDtoPpVentas"
        Me.TxtCtaDtoPpVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion7.FieldName = "Nombre"
        Relacion7.RelatedControl = Me.TxtNombreCtaDtoPpVentas
        Me.TxtCtaDtoPpVentas.RelatedFields.Add(Relacion7)
        Me.TxtCtaDtoPpVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaDtoPpVentas.RelatedTable = Me.TPgc
        Me.TxtCtaDtoPpVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaDtoPpVentas.TabIndex = 35
        Me.TxtCtaDtoPpVentas.Tag = "706"
        Me.MainToolTip.SetToolTip(Me.TxtCtaDtoPpVentas, "Cuenta contable por defecto para el Desctuento por Pronto pago de las Facturas Em" &
        "itidas")
        '
        'TxtCtaRetencionesVentas
        '
        Me.TxtCtaRetencionesVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaRetencionesVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaRetencionesVentas.DataBaseField = "CtaRetencionVentas"
        Me.TxtCtaRetencionesVentas.DataBaseValue = ""
        Me.TxtCtaRetencionesVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaRetencionesVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaRetencionesVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaRetencionesVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaRetencionesVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaRetencionesVentas.Location = New System.Drawing.Point(719, 194)
        Me.TxtCtaRetencionesVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaRetencionesVentas.MaxLength = 0
        Me.TxtCtaRetencionesVentas.Name = "TxtCtaRetencionesVentas"
        Me.TxtCtaRetencionesVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion8.FieldName = "Nombre"
        Relacion8.RelatedControl = Me.TxtNombreCtaRetencionesVentas
        Me.TxtCtaRetencionesVentas.RelatedFields.Add(Relacion8)
        Me.TxtCtaRetencionesVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaRetencionesVentas.RelatedTable = Me.TPgc
        Me.TxtCtaRetencionesVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaRetencionesVentas.TabIndex = 42
        Me.TxtCtaRetencionesVentas.Tag = "7"
        Me.MainToolTip.SetToolTip(Me.TxtCtaRetencionesVentas, "Cuenta contable por defecto para las Retenciones Comerciales de las Facturas Emit" &
        "idas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No confundir con el Impuesto de Retenció" &
        "n sobre las Personas Físicas (IRPF).")
        '
        'TxtCtaIRPFVentas
        '
        Me.TxtCtaIRPFVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaIRPFVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaIRPFVentas.DataBaseField = "CtaIrpfVentas"
        Me.TxtCtaIRPFVentas.DataBaseValue = ""
        Me.TxtCtaIRPFVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaIRPFVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaIRPFVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaIRPFVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaIRPFVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaIRPFVentas.Location = New System.Drawing.Point(719, 227)
        Me.TxtCtaIRPFVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaIRPFVentas.MaxLength = 0
        Me.TxtCtaIRPFVentas.Name = "TxtCtaIRPFVentas"
        Me.TxtCtaIRPFVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion9.FieldName = "Nombre"
        Relacion9.RelatedControl = Me.TxtNombreCtaIRPFVentas
        Me.TxtCtaIRPFVentas.RelatedFields.Add(Relacion9)
        Me.TxtCtaIRPFVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaIRPFVentas.RelatedTable = Me.TPgc
        Me.TxtCtaIRPFVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaIRPFVentas.TabIndex = 49
        Me.TxtCtaIRPFVentas.Tag = "473"
        Me.MainToolTip.SetToolTip(Me.TxtCtaIRPFVentas, "Cuenta contable por defecto para el Impuesto de Retenciones sobre las Personas Fí" &
        "sicas (IRPF) de las Facturas Emitidas.")
        '
        'TxtCtaPortesVentas
        '
        Me.TxtCtaPortesVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaPortesVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaPortesVentas.DataBaseField = "CtaPortesVentas"
        Me.TxtCtaPortesVentas.DataBaseValue = ""
        Me.TxtCtaPortesVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaPortesVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaPortesVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaPortesVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaPortesVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaPortesVentas.Location = New System.Drawing.Point(719, 260)
        Me.TxtCtaPortesVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaPortesVentas.MaxLength = 0
        Me.TxtCtaPortesVentas.Name = "TxtCtaPortesVentas"
        Me.TxtCtaPortesVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion10.FieldName = "Nombre"
        Relacion10.RelatedControl = Me.TxtNombreCtaPortesVentas
        Me.TxtCtaPortesVentas.RelatedFields.Add(Relacion10)
        Me.TxtCtaPortesVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaPortesVentas.RelatedTable = Me.TPgc
        Me.TxtCtaPortesVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaPortesVentas.TabIndex = 56
        Me.TxtCtaPortesVentas.Tag = "70"
        Me.MainToolTip.SetToolTip(Me.TxtCtaPortesVentas, "Cuenta contable por defecto para los portes de las Facturas Emitidas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cua" &
        "ndo no se especifique, se considerarán los portes como mayor venta.")
        '
        'CmdCtaRetencionesCompras
        '
        Me.CmdCtaRetencionesCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaRetencionesCompras.Image = CType(resources.GetObject("CmdCtaRetencionesCompras.Image"), System.Drawing.Image)
        Me.CmdCtaRetencionesCompras.Location = New System.Drawing.Point(267, 194)
        Me.CmdCtaRetencionesCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaRetencionesCompras.Name = "CmdCtaRetencionesCompras"
        Me.CmdCtaRetencionesCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaRetencionesCompras.TabIndex = 40
        Me.CmdCtaRetencionesCompras.Text = "SearchButton1"
        Me.CmdCtaRetencionesCompras.TextBox = Me.TxtCtaRetencionesCompras
        '
        'CmdCtaIRPFCompras
        '
        Me.CmdCtaIRPFCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaIRPFCompras.Image = CType(resources.GetObject("CmdCtaIRPFCompras.Image"), System.Drawing.Image)
        Me.CmdCtaIRPFCompras.Location = New System.Drawing.Point(267, 227)
        Me.CmdCtaIRPFCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaIRPFCompras.Name = "CmdCtaIRPFCompras"
        Me.CmdCtaIRPFCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaIRPFCompras.TabIndex = 47
        Me.CmdCtaIRPFCompras.Text = "SearchButton1"
        Me.CmdCtaIRPFCompras.TextBox = Me.TxtCtaIRPFCompras
        '
        'CmdCtaPortesCompras
        '
        Me.CmdCtaPortesCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaPortesCompras.Image = CType(resources.GetObject("CmdCtaPortesCompras.Image"), System.Drawing.Image)
        Me.CmdCtaPortesCompras.Location = New System.Drawing.Point(267, 260)
        Me.CmdCtaPortesCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaPortesCompras.Name = "CmdCtaPortesCompras"
        Me.CmdCtaPortesCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaPortesCompras.TabIndex = 54
        Me.CmdCtaPortesCompras.Text = "SearchButton1"
        Me.CmdCtaPortesCompras.TextBox = Me.TxtCtaPortesCompras
        '
        'CmdCtaDtoPpVentas
        '
        Me.CmdCtaDtoPpVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaDtoPpVentas.Image = CType(resources.GetObject("CmdCtaDtoPpVentas.Image"), System.Drawing.Image)
        Me.CmdCtaDtoPpVentas.Location = New System.Drawing.Point(849, 161)
        Me.CmdCtaDtoPpVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaDtoPpVentas.Name = "CmdCtaDtoPpVentas"
        Me.CmdCtaDtoPpVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaDtoPpVentas.TabIndex = 36
        Me.CmdCtaDtoPpVentas.Text = "SearchButton1"
        Me.CmdCtaDtoPpVentas.TextBox = Me.TxtCtaDtoPpVentas
        '
        'CmdCtaRetencionesVentas
        '
        Me.CmdCtaRetencionesVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaRetencionesVentas.Image = CType(resources.GetObject("CmdCtaRetencionesVentas.Image"), System.Drawing.Image)
        Me.CmdCtaRetencionesVentas.Location = New System.Drawing.Point(849, 194)
        Me.CmdCtaRetencionesVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaRetencionesVentas.Name = "CmdCtaRetencionesVentas"
        Me.CmdCtaRetencionesVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaRetencionesVentas.TabIndex = 43
        Me.CmdCtaRetencionesVentas.Text = "SearchButton1"
        Me.CmdCtaRetencionesVentas.TextBox = Me.TxtCtaRetencionesVentas
        '
        'CmdCtaIRPFVentas
        '
        Me.CmdCtaIRPFVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaIRPFVentas.Image = CType(resources.GetObject("CmdCtaIRPFVentas.Image"), System.Drawing.Image)
        Me.CmdCtaIRPFVentas.Location = New System.Drawing.Point(849, 227)
        Me.CmdCtaIRPFVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaIRPFVentas.Name = "CmdCtaIRPFVentas"
        Me.CmdCtaIRPFVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaIRPFVentas.TabIndex = 50
        Me.CmdCtaIRPFVentas.Text = "SearchButton1"
        Me.CmdCtaIRPFVentas.TextBox = Me.TxtCtaIRPFVentas
        '
        'CmdCtaPortesVentas
        '
        Me.CmdCtaPortesVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaPortesVentas.Image = CType(resources.GetObject("CmdCtaPortesVentas.Image"), System.Drawing.Image)
        Me.CmdCtaPortesVentas.Location = New System.Drawing.Point(849, 260)
        Me.CmdCtaPortesVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaPortesVentas.Name = "CmdCtaPortesVentas"
        Me.CmdCtaPortesVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaPortesVentas.TabIndex = 57
        Me.CmdCtaPortesVentas.Text = "SearchButton1"
        Me.CmdCtaPortesVentas.TextBox = Me.TxtCtaPortesVentas
        '
        'TxtCtaRappelCompras
        '
        Me.TxtCtaRappelCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaRappelCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaRappelCompras.DataBaseField = "CtaRappelCompras"
        Me.TxtCtaRappelCompras.DataBaseValue = ""
        Me.TxtCtaRappelCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaRappelCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaRappelCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaRappelCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaRappelCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaRappelCompras.Location = New System.Drawing.Point(137, 293)
        Me.TxtCtaRappelCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaRappelCompras.MaxLength = 0
        Me.TxtCtaRappelCompras.Name = "TxtCtaRappelCompras"
        Me.TxtCtaRappelCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion11.FieldName = "Nombre"
        Relacion11.RelatedControl = Me.TxtNombreCtaRappelCompras
        Me.TxtCtaRappelCompras.RelatedFields.Add(Relacion11)
        Me.TxtCtaRappelCompras.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaRappelCompras.RelatedTable = Me.TPgc
        Me.TxtCtaRappelCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaRappelCompras.TabIndex = 60
        Me.TxtCtaRappelCompras.Tag = "609"
        Me.MainToolTip.SetToolTip(Me.TxtCtaRappelCompras, "Cuenta contable por defecto para los Rappels sobre Facturas Recibidas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" &
        "Cuando no se especifique, se considerarán como menor gasto.")
        '
        'TxtCtaSuplidosCompras
        '
        Me.TxtCtaSuplidosCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaSuplidosCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaSuplidosCompras.DataBaseField = "CtaSuplidosCompras"
        Me.TxtCtaSuplidosCompras.DataBaseValue = ""
        Me.TxtCtaSuplidosCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaSuplidosCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaSuplidosCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaSuplidosCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaSuplidosCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaSuplidosCompras.Location = New System.Drawing.Point(137, 326)
        Me.TxtCtaSuplidosCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaSuplidosCompras.MaxLength = 0
        Me.TxtCtaSuplidosCompras.Name = "TxtCtaSuplidosCompras"
        Me.TxtCtaSuplidosCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion12.FieldName = "Nombre"
        Relacion12.RelatedControl = Me.TxtNombreCtaSuplidosCompras
        Me.TxtCtaSuplidosCompras.RelatedFields.Add(Relacion12)
        Me.TxtCtaSuplidosCompras.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaSuplidosCompras.RelatedTable = Me.TPgc
        Me.TxtCtaSuplidosCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaSuplidosCompras.TabIndex = 67
        Me.TxtCtaSuplidosCompras.Tag = "6"
        Me.MainToolTip.SetToolTip(Me.TxtCtaSuplidosCompras, "Cuenta contable por defecto para los Suplidos sobre Facturas Recibidas.")
        '
        'TxtCtaIvaNoDeducible
        '
        Me.TxtCtaIvaNoDeducible.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaIvaNoDeducible.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaIvaNoDeducible.DataBaseField = "CtaIVANoDeducible"
        Me.TxtCtaIvaNoDeducible.DataBaseValue = ""
        Me.TxtCtaIvaNoDeducible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaIvaNoDeducible.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaIvaNoDeducible.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaIvaNoDeducible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaIvaNoDeducible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaIvaNoDeducible.Location = New System.Drawing.Point(137, 359)
        Me.TxtCtaIvaNoDeducible.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaIvaNoDeducible.MaxLength = 0
        Me.TxtCtaIvaNoDeducible.Name = "TxtCtaIvaNoDeducible"
        Me.TxtCtaIvaNoDeducible.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion13.FieldName = "Nombre"
        Relacion13.RelatedControl = Me.TxtNombreCtaIvaNoDeducible
        Me.TxtCtaIvaNoDeducible.RelatedFields.Add(Relacion13)
        Me.TxtCtaIvaNoDeducible.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaIvaNoDeducible.RelatedTable = Me.TPgc
        Me.TxtCtaIvaNoDeducible.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaIvaNoDeducible.TabIndex = 74
        Me.TxtCtaIvaNoDeducible.Tag = "60"
        Me.MainToolTip.SetToolTip(Me.TxtCtaIvaNoDeducible, "Cuenta contable por defecto para el IVA No Deducible en las Facturas Recibidas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si n" &
        "o se especifica se llevará a la cuenta de compras por defecto como mayor gasto.")
        '
        'TxtCtaRappelVentas
        '
        Me.TxtCtaRappelVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaRappelVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaRappelVentas.DataBaseField = "CtaRappelVentas"
        Me.TxtCtaRappelVentas.DataBaseValue = ""
        Me.TxtCtaRappelVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaRappelVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaRappelVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaRappelVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaRappelVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaRappelVentas.Location = New System.Drawing.Point(719, 293)
        Me.TxtCtaRappelVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaRappelVentas.MaxLength = 0
        Me.TxtCtaRappelVentas.Name = "TxtCtaRappelVentas"
        Me.TxtCtaRappelVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion14.FieldName = "Nombre"
        Relacion14.RelatedControl = Me.TxtNombreCtaRappelVentas
        Me.TxtCtaRappelVentas.RelatedFields.Add(Relacion14)
        Me.TxtCtaRappelVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaRappelVentas.RelatedTable = Me.TPgc
        Me.TxtCtaRappelVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaRappelVentas.TabIndex = 63
        Me.TxtCtaRappelVentas.Tag = "709"
        Me.MainToolTip.SetToolTip(Me.TxtCtaRappelVentas, "Cuenta contable por defecto para los Rappels sobre Facturas Emitidas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cua" &
        "ndo no se especifique, se considerarán como menor venta.")
        '
        'TxtCtaSuplidosVentas
        '
        Me.TxtCtaSuplidosVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaSuplidosVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaSuplidosVentas.DataBaseField = "CtaSuplidosVentas"
        Me.TxtCtaSuplidosVentas.DataBaseValue = ""
        Me.TxtCtaSuplidosVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaSuplidosVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaSuplidosVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaSuplidosVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaSuplidosVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaSuplidosVentas.Location = New System.Drawing.Point(719, 326)
        Me.TxtCtaSuplidosVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaSuplidosVentas.MaxLength = 0
        Me.TxtCtaSuplidosVentas.Name = "TxtCtaSuplidosVentas"
        Me.TxtCtaSuplidosVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Relacion15.FieldName = "Nombre"
        Relacion15.RelatedControl = Me.TxtNombreCtaSuplidosVentas
        Me.TxtCtaSuplidosVentas.RelatedFields.Add(Relacion15)
        Me.TxtCtaSuplidosVentas.RelatedForm = GetType(Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaSuplidosVentas.RelatedTable = Me.TPgc
        Me.TxtCtaSuplidosVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaSuplidosVentas.TabIndex = 70
        Me.TxtCtaSuplidosVentas.Tag = "7"
        Me.MainToolTip.SetToolTip(Me.TxtCtaSuplidosVentas, "Cuenta contable por defecto para los Suplidos sobre Facturas Emitidas.")
        '
        'CmdCtaRappelCompras
        '
        Me.CmdCtaRappelCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaRappelCompras.Image = CType(resources.GetObject("CmdCtaRappelCompras.Image"), System.Drawing.Image)
        Me.CmdCtaRappelCompras.Location = New System.Drawing.Point(267, 293)
        Me.CmdCtaRappelCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaRappelCompras.Name = "CmdCtaRappelCompras"
        Me.CmdCtaRappelCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaRappelCompras.TabIndex = 61
        Me.CmdCtaRappelCompras.Text = "SearchButton1"
        Me.CmdCtaRappelCompras.TextBox = Me.TxtCtaRappelCompras
        '
        'CmdCtaSuplidosCompras
        '
        Me.CmdCtaSuplidosCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaSuplidosCompras.Image = CType(resources.GetObject("CmdCtaSuplidosCompras.Image"), System.Drawing.Image)
        Me.CmdCtaSuplidosCompras.Location = New System.Drawing.Point(267, 326)
        Me.CmdCtaSuplidosCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaSuplidosCompras.Name = "CmdCtaSuplidosCompras"
        Me.CmdCtaSuplidosCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaSuplidosCompras.TabIndex = 68
        Me.CmdCtaSuplidosCompras.Text = "SearchButton1"
        Me.CmdCtaSuplidosCompras.TextBox = Me.TxtCtaSuplidosCompras
        '
        'CmdCtaIvaNoDeducible
        '
        Me.CmdCtaIvaNoDeducible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaIvaNoDeducible.Image = CType(resources.GetObject("CmdCtaIvaNoDeducible.Image"), System.Drawing.Image)
        Me.CmdCtaIvaNoDeducible.Location = New System.Drawing.Point(267, 359)
        Me.CmdCtaIvaNoDeducible.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaIvaNoDeducible.Name = "CmdCtaIvaNoDeducible"
        Me.CmdCtaIvaNoDeducible.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaIvaNoDeducible.TabIndex = 75
        Me.CmdCtaIvaNoDeducible.Text = "SearchButton1"
        Me.CmdCtaIvaNoDeducible.TextBox = Me.TxtCtaIvaNoDeducible
        '
        'CmdCtaRappelVentas
        '
        Me.CmdCtaRappelVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaRappelVentas.Image = CType(resources.GetObject("CmdCtaRappelVentas.Image"), System.Drawing.Image)
        Me.CmdCtaRappelVentas.Location = New System.Drawing.Point(849, 293)
        Me.CmdCtaRappelVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaRappelVentas.Name = "CmdCtaRappelVentas"
        Me.CmdCtaRappelVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaRappelVentas.TabIndex = 64
        Me.CmdCtaRappelVentas.Text = "SearchButton1"
        Me.CmdCtaRappelVentas.TextBox = Me.TxtCtaRappelVentas
        '
        'CmdCtaSuplidosVentas
        '
        Me.CmdCtaSuplidosVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaSuplidosVentas.Image = CType(resources.GetObject("CmdCtaSuplidosVentas.Image"), System.Drawing.Image)
        Me.CmdCtaSuplidosVentas.Location = New System.Drawing.Point(849, 326)
        Me.CmdCtaSuplidosVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaSuplidosVentas.Name = "CmdCtaSuplidosVentas"
        Me.CmdCtaSuplidosVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaSuplidosVentas.TabIndex = 71
        Me.CmdCtaSuplidosVentas.Text = "SearchButton1"
        Me.CmdCtaSuplidosVentas.TextBox = Me.TxtCtaSuplidosVentas
        '
        'LblCtaBaseImponible
        '
        Me.LblCtaBaseImponible.AutoSize = True
        Me.LblCtaBaseImponible.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaBaseImponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaBaseImponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaBaseImponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaBaseImponible.Location = New System.Drawing.Point(4, 25)
        Me.LblCtaBaseImponible.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaBaseImponible.Name = "LblCtaBaseImponible"
        Me.LblCtaBaseImponible.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaBaseImponible.TabIndex = 3
        Me.LblCtaBaseImponible.Text = "Base Imponible"
        Me.LblCtaBaseImponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaIva
        '
        Me.LblCtaIva.AutoSize = True
        Me.LblCtaIva.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaIva.Location = New System.Drawing.Point(4, 58)
        Me.LblCtaIva.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaIva.Name = "LblCtaIva"
        Me.LblCtaIva.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaIva.TabIndex = 10
        Me.LblCtaIva.Text = "Cuenta IVA"
        Me.LblCtaIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaReq
        '
        Me.LblCtaReq.AutoSize = True
        Me.LblCtaReq.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaReq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaReq.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaReq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaReq.Location = New System.Drawing.Point(4, 91)
        Me.LblCtaReq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaReq.Name = "LblCtaReq"
        Me.LblCtaReq.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaReq.TabIndex = 17
        Me.LblCtaReq.Text = "Recargo Equiv."
        Me.LblCtaReq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaDtoPp
        '
        Me.LblCtaDtoPp.AutoSize = True
        Me.LblCtaDtoPp.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaDtoPp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaDtoPp.Location = New System.Drawing.Point(4, 157)
        Me.LblCtaDtoPp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaDtoPp.Name = "LblCtaDtoPp"
        Me.LblCtaDtoPp.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaDtoPp.TabIndex = 31
        Me.LblCtaDtoPp.Text = "Dto. Pronto Pago"
        Me.LblCtaDtoPp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaRetenciones
        '
        Me.LblCtaRetenciones.AutoSize = True
        Me.LblCtaRetenciones.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaRetenciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaRetenciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaRetenciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaRetenciones.Location = New System.Drawing.Point(4, 190)
        Me.LblCtaRetenciones.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaRetenciones.Name = "LblCtaRetenciones"
        Me.LblCtaRetenciones.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaRetenciones.TabIndex = 38
        Me.LblCtaRetenciones.Text = "Retenciones"
        Me.LblCtaRetenciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaIRPF
        '
        Me.LblCtaIRPF.AutoSize = True
        Me.LblCtaIRPF.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaIRPF.Location = New System.Drawing.Point(4, 223)
        Me.LblCtaIRPF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaIRPF.Name = "LblCtaIRPF"
        Me.LblCtaIRPF.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaIRPF.TabIndex = 45
        Me.LblCtaIRPF.Text = "IRPF"
        Me.LblCtaIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaPortes
        '
        Me.LblCtaPortes.AutoSize = True
        Me.LblCtaPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaPortes.Location = New System.Drawing.Point(4, 256)
        Me.LblCtaPortes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaPortes.Name = "LblCtaPortes"
        Me.LblCtaPortes.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaPortes.TabIndex = 52
        Me.LblCtaPortes.Text = "Portes"
    End Sub

End Class
End Namespace
