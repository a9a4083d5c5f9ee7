Namespace Herramientas
Partial Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfiguracion))
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.LblCtaPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCtaIVANoDeducible.AutoSize = True
        Me.LblCtaIVANoDeducible.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaIVANoDeducible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaIVANoDeducible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaIVANoDeducible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaIVANoDeducible.Location = New System.Drawing.Point(4, 355)
        Me.LblCtaIVANoDeducible.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaIVANoDeducible.Name = "LblCtaIVANoDeducible"
        Me.LblCtaIVANoDeducible.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaIVANoDeducible.TabIndex = 73
        Me.LblCtaIVANoDeducible.Text = "IVA no deducible"
        Me.LblCtaIVANoDeducible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCtaSuplidos.AutoSize = True
        Me.LblCtaSuplidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaSuplidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaSuplidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaSuplidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaSuplidos.Location = New System.Drawing.Point(4, 322)
        Me.LblCtaSuplidos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaSuplidos.Name = "LblCtaSuplidos"
        Me.LblCtaSuplidos.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaSuplidos.TabIndex = 66
        Me.LblCtaSuplidos.Text = "Suplidos"
        Me.LblCtaSuplidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCtaRappels.AutoSize = True
        Me.LblCtaRappels.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaRappels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaRappels.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaRappels.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaRappels.Location = New System.Drawing.Point(4, 289)
        Me.LblCtaRappels.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaRappels.Name = "LblCtaRappels"
        Me.LblCtaRappels.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaRappels.TabIndex = 59
        Me.LblCtaRappels.Text = "Rappels"
        Me.LblCtaRappels.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCtaAranceles.AutoSize = True
        Me.LblCtaAranceles.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaAranceles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaAranceles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaAranceles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaAranceles.Location = New System.Drawing.Point(4, 388)
        Me.LblCtaAranceles.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaAranceles.Name = "LblCtaAranceles"
        Me.LblCtaAranceles.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaAranceles.TabIndex = 77
        Me.LblCtaAranceles.Text = "Aranceles"
        Me.LblCtaAranceles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtCtaAranceles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaAranceles.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaAranceles.DataBaseField = "CtaAranceles"
        Me.TxtCtaAranceles.DataBaseValue = ""
        Me.TxtCtaAranceles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaAranceles.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaAranceles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaAranceles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaAranceles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaAranceles.Location = New System.Drawing.Point(137, 392)
        Me.TxtCtaAranceles.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaAranceles.MaxLength = 0
        Me.TxtCtaAranceles.Name = "TxtCtaAranceles"
        Me.TxtCtaAranceles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Me.TxtNombreCtaAranceles
        Me.TxtCtaAranceles.RelatedFields.Add(FieldRelation5)
        Me.TxtCtaAranceles.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaAranceles.RelatedTable = Me.TPgc
        Me.TxtCtaAranceles.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaAranceles.TabIndex = 78
        Me.TxtCtaAranceles.Tag = "60"
        Me.MainToolTip.SetToolTip(Me.TxtCtaAranceles, "Cuenta contable por defecto para los Aranceles de importación en las Facturas Rec" &
        "ibidas.")
        Me.CmdCtaAranceles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaAranceles.Image = CType(resources.GetObject("CmdCtaAranceles.Image"), System.Drawing.Image)
        Me.CmdCtaAranceles.Location = New System.Drawing.Point(267, 392)
        Me.CmdCtaAranceles.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaAranceles.Name = "CmdCtaAranceles"
        Me.CmdCtaAranceles.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaAranceles.TabIndex = 79
        Me.CmdCtaAranceles.Text = "SearchButton1"
        Me.CmdCtaAranceles.TextBox = Me.TxtCtaAranceles
        Me.LblTitulosCuentasCont.AutoSize = True
        Me.LblTitulosCuentasCont.BackColor = System.Drawing.Color.LightGreen
        Me.LblTitulosCuentasCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTitulosCuentasCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulosCuentasCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblTitulosCuentasCont.ForeColor = System.Drawing.Color.Navy
        Me.LblTitulosCuentasCont.Location = New System.Drawing.Point(4, 0)
        Me.LblTitulosCuentasCont.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitulosCuentasCont.Name = "LblTitulosCuentasCont"
        Me.LblTitulosCuentasCont.Size = New System.Drawing.Size(125, 25)
        Me.LblTitulosCuentasCont.TabIndex = 0
        Me.LblTitulosCuentasCont.Text = "Títulos"
        Me.LblTitulosCuentasCont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblExportConta.AutoSize = True
        Me.LblExportConta.BackColor = System.Drawing.Color.LightGreen
        Me.LblExportConta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpCuentasContables.SetColumnSpan(Me.LblExportConta, 7)
        Me.LblExportConta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblExportConta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblExportConta.ForeColor = System.Drawing.Color.Navy
        Me.LblExportConta.Location = New System.Drawing.Point(4, 487)
        Me.LblExportConta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblExportConta.Name = "LblExportConta"
        Me.LblExportConta.Size = New System.Drawing.Size(1290, 25)
        Me.LblExportConta.TabIndex = 89
        Me.LblExportConta.Text = "Datos para la exportación de la contabilidad a programas externos"
        Me.LblExportConta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TxtCtaRemesas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaRemesas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaRemesas.DataBaseField = "CtaRemesas"
        Me.TxtCtaRemesas.DataBaseValue = ""
        Me.TxtCtaRemesas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaRemesas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaRemesas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaRemesas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaRemesas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaRemesas.Location = New System.Drawing.Point(719, 425)
        Me.TxtCtaRemesas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaRemesas.MaxLength = 0
        Me.TxtCtaRemesas.Name = "TxtCtaRemesas"
        Me.TxtCtaRemesas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation6.FieldName = "Nombre"
        FieldRelation6.RelatedControl = Me.TxtNombreCtaRemesas
        Me.TxtCtaRemesas.RelatedFields.Add(FieldRelation6)
        Me.TxtCtaRemesas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaRemesas.RelatedTable = Me.TPgc
        Me.TxtCtaRemesas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaRemesas.TabIndex = 82
        Me.TxtCtaRemesas.Tag = ""
        Me.MainToolTip.SetToolTip(Me.TxtCtaRemesas, resources.GetString("TxtCtaRemesas.ToolTip"))
        Me.CmdCtaRemesas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaRemesas.Image = CType(resources.GetObject("CmdCtaRemesas.Image"), System.Drawing.Image)
        Me.CmdCtaRemesas.Location = New System.Drawing.Point(849, 425)
        Me.CmdCtaRemesas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaRemesas.Name = "CmdCtaRemesas"
        Me.CmdCtaRemesas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaRemesas.TabIndex = 83
        Me.CmdCtaRemesas.Text = "SearchButton1"
        Me.CmdCtaRemesas.TextBox = Me.TxtCtaRemesas
        Me.LblCtaRemesas.AutoSize = True
        Me.LblCtaRemesas.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaRemesas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaRemesas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaRemesas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaRemesas.Location = New System.Drawing.Point(302, 421)
        Me.LblCtaRemesas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaRemesas.Name = "LblCtaRemesas"
        Me.LblCtaRemesas.Size = New System.Drawing.Size(409, 33)
        Me.LblCtaRemesas.TabIndex = 81
        Me.LblCtaRemesas.Text = "Cuenta única de contrapartida en remesas"
        Me.LblCtaRemesas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCtaRemesas.ThemeEnabled = False
        Me.TlpCuentasContables.SetColumnSpan(Me.PnExportConta, 7)
        Me.PnExportConta.Controls.Add(Me.TxtReqCompras)
        Me.PnExportConta.Controls.Add(Me.LblReqCompras)
        Me.PnExportConta.Controls.Add(Me.TxtExportaReqVentas)
        Me.PnExportConta.Controls.Add(Me.LblExportaReqVentas)
        Me.PnExportConta.Controls.Add(Me.TxtExportaIvaCompras)
        Me.PnExportConta.Controls.Add(Me.LblExportaIvaCompras)
        Me.PnExportConta.Controls.Add(Me.TxtExportaIvaVentas)
        Me.PnExportConta.Controls.Add(Me.LblExportaIvaVentas)
        Me.PnExportConta.Controls.Add(Me.TxtExportaCompras)
        Me.PnExportConta.Controls.Add(Me.LblExportaCompras)
        Me.PnExportConta.Controls.Add(Me.TxtExportaVentas)
        Me.PnExportConta.Controls.Add(Me.LblExportaVentas)
        Me.PnExportConta.Controls.Add(Me.TxtExportaEmpresa)
        Me.PnExportConta.Controls.Add(Me.LblExportaEmpresa)
        Me.PnExportConta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnExportConta.Location = New System.Drawing.Point(4, 516)
        Me.PnExportConta.Margin = New System.Windows.Forms.Padding(4)
        Me.PnExportConta.Name = "PnExportConta"
        Me.PnExportConta.Size = New System.Drawing.Size(1290, 44)
        Me.PnExportConta.TabIndex = 90
        Me.TxtReqCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtReqCompras.DataBaseField = "Exporta_ReqCompras"
        Me.TxtReqCompras.DataBaseValue = ""
        Me.TxtReqCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtReqCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtReqCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReqCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtReqCompras.Location = New System.Drawing.Point(1055, 28)
        Me.TxtReqCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtReqCompras.MaxLength = 20
        Me.TxtReqCompras.Name = "TxtReqCompras"
        Me.TxtReqCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtReqCompras.RelatedForm = Nothing
        Me.TxtReqCompras.RelatedTable = Nothing
        Me.TxtReqCompras.Size = New System.Drawing.Size(164, 22)
        Me.TxtReqCompras.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtReqCompras, "Código contable para el Recargo de Equivalencia de compras cuando se exporta la c" &
        "ontabilidad." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si se omite esta cuenta se usará la cuenta de IVA" &
        " de compras.")
        Me.LblReqCompras.AutoSize = True
        Me.LblReqCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblReqCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReqCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblReqCompras.Location = New System.Drawing.Point(1057, 9)
        Me.LblReqCompras.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblReqCompras.Name = "LblReqCompras"
        Me.LblReqCompras.Size = New System.Drawing.Size(118, 16)
        Me.LblReqCompras.TabIndex = 12
        Me.LblReqCompras.Text = "Recargo Compras"
        Me.LblReqCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtExportaReqVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtExportaReqVentas.DataBaseField = "Exporta_ReqVentas"
        Me.TxtExportaReqVentas.DataBaseValue = ""
        Me.TxtExportaReqVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtExportaReqVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtExportaReqVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExportaReqVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtExportaReqVentas.Location = New System.Drawing.Point(535, 28)
        Me.TxtExportaReqVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExportaReqVentas.MaxLength = 20
        Me.TxtExportaReqVentas.Name = "TxtExportaReqVentas"
        Me.TxtExportaReqVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtExportaReqVentas.RelatedForm = Nothing
        Me.TxtExportaReqVentas.RelatedTable = Nothing
        Me.TxtExportaReqVentas.Size = New System.Drawing.Size(164, 22)
        Me.TxtExportaReqVentas.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtExportaReqVentas, "Código contable para el Recargo de Equivalencia de ventas cuando se exporta la co" &
        "ntabilidad." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si se omite esta cuenta se usará la cuenta de IVA.")
        Me.LblExportaReqVentas.AutoSize = True
        Me.LblExportaReqVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblExportaReqVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExportaReqVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblExportaReqVentas.Location = New System.Drawing.Point(537, 9)
        Me.LblExportaReqVentas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblExportaReqVentas.Name = "LblExportaReqVentas"
        Me.LblExportaReqVentas.Size = New System.Drawing.Size(105, 16)
        Me.LblExportaReqVentas.TabIndex = 6
        Me.LblExportaReqVentas.Text = "Recargo Ventas"
        Me.LblExportaReqVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtExportaIvaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtExportaIvaCompras.DataBaseField = "Exporta_IvaCompras"
        Me.TxtExportaIvaCompras.DataBaseValue = ""
        Me.TxtExportaIvaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtExportaIvaCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtExportaIvaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExportaIvaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtExportaIvaCompras.Location = New System.Drawing.Point(881, 28)
        Me.TxtExportaIvaCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExportaIvaCompras.MaxLength = 20
        Me.TxtExportaIvaCompras.Name = "TxtExportaIvaCompras"
        Me.TxtExportaIvaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtExportaIvaCompras.RelatedForm = Nothing
        Me.TxtExportaIvaCompras.RelatedTable = Nothing
        Me.TxtExportaIvaCompras.Size = New System.Drawing.Size(164, 22)
        Me.TxtExportaIvaCompras.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtExportaIvaCompras, "Código contable para el IVA de compras cuando se exporta la contabilidad")
        Me.LblExportaIvaCompras.AutoSize = True
        Me.LblExportaIvaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblExportaIvaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExportaIvaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblExportaIvaCompras.Location = New System.Drawing.Point(884, 9)
        Me.LblExportaIvaCompras.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblExportaIvaCompras.Name = "LblExportaIvaCompras"
        Me.LblExportaIvaCompras.Size = New System.Drawing.Size(86, 16)
        Me.LblExportaIvaCompras.TabIndex = 10
        Me.LblExportaIvaCompras.Text = "IVA Compras"
        Me.LblExportaIvaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtExportaIvaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtExportaIvaVentas.DataBaseField = "Exporta_IvaVentas"
        Me.TxtExportaIvaVentas.DataBaseValue = ""
        Me.TxtExportaIvaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtExportaIvaVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtExportaIvaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExportaIvaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtExportaIvaVentas.Location = New System.Drawing.Point(361, 28)
        Me.TxtExportaIvaVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExportaIvaVentas.MaxLength = 20
        Me.TxtExportaIvaVentas.Name = "TxtExportaIvaVentas"
        Me.TxtExportaIvaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtExportaIvaVentas.RelatedForm = Nothing
        Me.TxtExportaIvaVentas.RelatedTable = Nothing
        Me.TxtExportaIvaVentas.Size = New System.Drawing.Size(164, 22)
        Me.TxtExportaIvaVentas.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtExportaIvaVentas, "Código contable para el IVA de ventas cuando se exporta la contabilidad")
        Me.LblExportaIvaVentas.AutoSize = True
        Me.LblExportaIvaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblExportaIvaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExportaIvaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblExportaIvaVentas.Location = New System.Drawing.Point(364, 9)
        Me.LblExportaIvaVentas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblExportaIvaVentas.Name = "LblExportaIvaVentas"
        Me.LblExportaIvaVentas.Size = New System.Drawing.Size(73, 16)
        Me.LblExportaIvaVentas.TabIndex = 4
        Me.LblExportaIvaVentas.Text = "IVA Ventas"
        Me.LblExportaIvaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtExportaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtExportaCompras.DataBaseField = "Exporta_Compras"
        Me.TxtExportaCompras.DataBaseValue = ""
        Me.TxtExportaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtExportaCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtExportaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExportaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtExportaCompras.Location = New System.Drawing.Point(708, 28)
        Me.TxtExportaCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExportaCompras.MaxLength = 20
        Me.TxtExportaCompras.Name = "TxtExportaCompras"
        Me.TxtExportaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtExportaCompras.RelatedForm = Nothing
        Me.TxtExportaCompras.RelatedTable = Nothing
        Me.TxtExportaCompras.Size = New System.Drawing.Size(164, 22)
        Me.TxtExportaCompras.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtExportaCompras, "Código contable para la base imponible de compras cuando se exporta la contabilid" &
        "ad")
        Me.LblExportaCompras.AutoSize = True
        Me.LblExportaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblExportaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExportaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblExportaCompras.Location = New System.Drawing.Point(711, 9)
        Me.LblExportaCompras.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblExportaCompras.Name = "LblExportaCompras"
        Me.LblExportaCompras.Size = New System.Drawing.Size(159, 16)
        Me.LblExportaCompras.TabIndex = 8
        Me.LblExportaCompras.Text = "Base imponible Compras"
        Me.LblExportaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtExportaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtExportaVentas.DataBaseField = "Exporta_Ventas"
        Me.TxtExportaVentas.DataBaseValue = ""
        Me.TxtExportaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtExportaVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtExportaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExportaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtExportaVentas.Location = New System.Drawing.Point(188, 28)
        Me.TxtExportaVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExportaVentas.MaxLength = 20
        Me.TxtExportaVentas.Name = "TxtExportaVentas"
        Me.TxtExportaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtExportaVentas.RelatedForm = Nothing
        Me.TxtExportaVentas.RelatedTable = Nothing
        Me.TxtExportaVentas.Size = New System.Drawing.Size(164, 22)
        Me.TxtExportaVentas.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtExportaVentas, "Código contable para la base imponible de ventas cuando se exporta la contabilida" &
        "d")
        Me.LblExportaVentas.AutoSize = True
        Me.LblExportaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblExportaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExportaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblExportaVentas.Location = New System.Drawing.Point(191, 9)
        Me.LblExportaVentas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblExportaVentas.Name = "LblExportaVentas"
        Me.LblExportaVentas.Size = New System.Drawing.Size(146, 16)
        Me.LblExportaVentas.TabIndex = 2
        Me.LblExportaVentas.Text = "Base imponible Ventas"
        Me.LblExportaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtExportaEmpresa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtExportaEmpresa.DataBaseField = "Exporta_Empresa"
        Me.TxtExportaEmpresa.DataBaseValue = ""
        Me.TxtExportaEmpresa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtExportaEmpresa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtExportaEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExportaEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtExportaEmpresa.Location = New System.Drawing.Point(4, 28)
        Me.TxtExportaEmpresa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExportaEmpresa.MaxLength = 10
        Me.TxtExportaEmpresa.Name = "TxtExportaEmpresa"
        Me.TxtExportaEmpresa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtExportaEmpresa.RelatedForm = Nothing
        Me.TxtExportaEmpresa.RelatedTable = Nothing
        Me.TxtExportaEmpresa.Size = New System.Drawing.Size(175, 22)
        Me.TxtExportaEmpresa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtExportaEmpresa, "Código de la empresa en la aplicación de destino de los datos")
        Me.LblExportaEmpresa.AutoSize = True
        Me.LblExportaEmpresa.BackColor = System.Drawing.SystemColors.Control
        Me.LblExportaEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExportaEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblExportaEmpresa.Location = New System.Drawing.Point(7, 9)
        Me.LblExportaEmpresa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblExportaEmpresa.Name = "LblExportaEmpresa"
        Me.LblExportaEmpresa.Size = New System.Drawing.Size(127, 16)
        Me.LblExportaEmpresa.TabIndex = 0
        Me.LblExportaEmpresa.Text = "Código de empresa"
        Me.LblExportaEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCtaISP.AutoSize = True
        Me.LblCtaISP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaISP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaISP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaISP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaISP.Location = New System.Drawing.Point(4, 124)
        Me.LblCtaISP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaISP.Name = "LblCtaISP"
        Me.LblCtaISP.Size = New System.Drawing.Size(125, 33)
        Me.LblCtaISP.TabIndex = 24
        Me.LblCtaISP.Text = "Cuenta IVA ISP"
        Me.LblCtaISP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtCtaISPCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaISPCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaISPCompras.DataBaseField = "CtaISPCompras"
        Me.TxtCtaISPCompras.DataBaseValue = ""
        Me.TxtCtaISPCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaISPCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaISPCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaISPCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaISPCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaISPCompras.Location = New System.Drawing.Point(137, 128)
        Me.TxtCtaISPCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaISPCompras.MaxLength = 0
        Me.TxtCtaISPCompras.Name = "TxtCtaISPCompras"
        Me.TxtCtaISPCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation7.FieldName = "Nombre"
        FieldRelation7.RelatedControl = Me.TxtNombreCtaISPCompras
        Me.TxtCtaISPCompras.RelatedFields.Add(FieldRelation7)
        Me.TxtCtaISPCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaISPCompras.RelatedTable = Me.TPgc
        Me.TxtCtaISPCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaISPCompras.TabIndex = 25
        Me.TxtCtaISPCompras.Tag = "472"
        Me.MainToolTip.SetToolTip(Me.TxtCtaISPCompras, "Cuenta contable de IVA Soportado que se usará para el registro del IVA Soportado " &
        "en facturas de Compra con Inversión del sujeto pasivo")
        Me.TxtCtaISPVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaISPVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaISPVentas.DataBaseField = "CtaISPVentas"
        Me.TxtCtaISPVentas.DataBaseValue = ""
        Me.TxtCtaISPVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaISPVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaISPVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaISPVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaISPVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaISPVentas.Location = New System.Drawing.Point(719, 128)
        Me.TxtCtaISPVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaISPVentas.MaxLength = 0
        Me.TxtCtaISPVentas.Name = "TxtCtaISPVentas"
        Me.TxtCtaISPVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation8.FieldName = "Nombre"
        FieldRelation8.RelatedControl = Me.TxtNombreCtaISPVentas
        Me.TxtCtaISPVentas.RelatedFields.Add(FieldRelation8)
        Me.TxtCtaISPVentas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaISPVentas.RelatedTable = Me.TPgc
        Me.TxtCtaISPVentas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaISPVentas.TabIndex = 28
        Me.TxtCtaISPVentas.Tag = "477"
        Me.MainToolTip.SetToolTip(Me.TxtCtaISPVentas, "Cuenta contable de IVA Repercutido que se usará para el registro del IVA Repercut" &
        "ido en facturas de Compra con Inversión del sujeto pasivo.")
        Me.CmdCtaISPCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaISPCompras.Image = CType(resources.GetObject("CmdCtaISPCompras.Image"), System.Drawing.Image)
        Me.CmdCtaISPCompras.Location = New System.Drawing.Point(267, 128)
        Me.CmdCtaISPCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaISPCompras.Name = "CmdCtaISPCompras"
        Me.CmdCtaISPCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaISPCompras.TabIndex = 26
        Me.CmdCtaISPCompras.Text = "SearchButton1"
        Me.CmdCtaISPCompras.TextBox = Me.TxtCtaISPCompras
        Me.CmdCtaISPVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaISPVentas.Image = CType(resources.GetObject("CmdCtaISPVentas.Image"), System.Drawing.Image)
        Me.CmdCtaISPVentas.Location = New System.Drawing.Point(849, 128)
        Me.CmdCtaISPVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaISPVentas.Name = "CmdCtaISPVentas"
        Me.CmdCtaISPVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaISPVentas.TabIndex = 29
        Me.CmdCtaISPVentas.Text = "SearchButton1"
        Me.CmdCtaISPVentas.TextBox = Me.TxtCtaISPVentas
        Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOk.Location = New System.Drawing.Point(1029, 605)
        Me.CmdOk.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(109, 34)
        Me.CmdOk.TabIndex = 1
        Me.CmdOk.Text = "Aceptar"
        Me.CmdOk.UseVisualStyleBackColor = True
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(1175, 605)
        Me.CmdCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(109, 34)
        Me.CmdCancel.TabIndex = 2
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        Me.TxtID.AcceptsReturn = False
        Me.TxtID.AcceptsTab = False
        Me.TxtID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtID.AutoCompleteCustomSource = False
        Me.TxtID.AutoCompleteMode = False
        Me.TxtID.AutoCompleteSource = False
        Me.TxtID.BackColor = System.Drawing.SystemColors.Window
        Me.TxtID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtID.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtID.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtID.Lines = False
        Me.TxtID.Location = New System.Drawing.Point(20, 782)
        Me.TxtID.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtID.MaxLength = 3
        Me.TxtID.Name = "TxtID"
        Me.TxtID.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtID.ScrollBars = False
        Me.TxtID.Size = New System.Drawing.Size(132, 22)
        Me.TxtID.TabIndex = 3
        Me.TxtID.Visible = False
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.TableName = "Articulos"
        Me.TGrupos.MaxIdLenght = CType(2, Byte)
        Me.TGrupos.QuickMaxRegisters = CType(30, Short)
        Me.TGrupos.TableName = "Grupos"
        Me.TEmpresas.Exporta_Empresa = ""
        Me.TEmpresas.MaxIdLenght = CType(3, Byte)
        Me.TEmpresas.QuickMaxRegisters = CType(30, Short)
        Me.TEmpresas.TableName = "Empresas"
        Me.ErrorProvider.ContainerControl = Me
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1317, 689)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtID)
        Me.Controls.Add(Me.TabEmpresa)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdOk)
        Me.DB = Me.TEmpresas
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IDTextBox = Me.TxtID
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConfiguracion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración de empresa"
        Me.TabEmpresa.ResumeLayout(False)
        Me.TbpDatosGenerales.ResumeLayout(False)
        Me.TbpDatosGenerales.PerformLayout()
        Me.TbpMasDatos.ResumeLayout(False)
        Me.TbpMasDatos.PerformLayout()
        Me.PnCertificado.ResumeLayout(False)
        Me.PnCertificado.PerformLayout()
        Me.ToolCertificado.ResumeLayout(False)
        Me.ToolCertificado.PerformLayout()
        Me.GbColorMenu.ResumeLayout(False)
        Me.GbColorMenu.PerformLayout()
        Me.PnLogotipo.ResumeLayout(False)
        Me.PnLogotipo.PerformLayout()
        CType(Me.ImgLogotipo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolLogotipo.ResumeLayout(False)
        Me.ToolLogotipo.PerformLayout()
        Me.TbpConfiguracion.ResumeLayout(False)
        Me.GbComportamientos.ResumeLayout(False)
        Me.GbComportamientos.PerformLayout()
        CType(Me.TxtDecimalesUds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDtoCompra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDtoVenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDecimalesVenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCdarChars, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDecimalesCompra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbOpcDefectoGeneral.ResumeLayout(False)
        Me.GbOpcDefectoGeneral.PerformLayout()
        Me.GbSeries.ResumeLayout(False)
        Me.GbSeries.PerformLayout()
        Me.GbTPV.ResumeLayout(False)
        Me.GbTPV.PerformLayout()
        Me.TbpContabilidad.ResumeLayout(False)
        Me.LblFechaBloqueo.ResumeLayout(False)
        Me.LblFechaBloqueo.PerformLayout()
        CType(Me.TxtPgcChars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpCuentasCont.ResumeLayout(False)
        Me.TlpCuentasContables.ResumeLayout(False)
        Me.TlpCuentasContables.PerformLayout()
        Me.PnExportConta.ResumeLayout(False)
        Me.PnExportConta.PerformLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
