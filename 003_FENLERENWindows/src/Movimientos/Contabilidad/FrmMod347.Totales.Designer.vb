Namespace Movimientos.Contabilidad
Partial Public Class FrmMod347
    Inherits FENLEREN.Windows.Components.BaseWindow

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMod347))
        Me.CmbTipoDeclaracion.DataBaseField = "TipoDeclaracion"
        Me.CmbTipoDeclaracion.DataBaseValue = -1
        Me.CmbTipoDeclaracion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoDeclaracion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoDeclaracion.EnableClear = True
        Me.CmbTipoDeclaracion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoDeclaracion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoDeclaracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoDeclaracion.Items.AddRange(New Object() {"N - Normal", "C - Complementaria", "S - Sustitutiva"})
        Me.CmbTipoDeclaracion.Location = New System.Drawing.Point(118, 59)
        Me.CmbTipoDeclaracion.Name = "CmbTipoDeclaracion"
        Me.CmbTipoDeclaracion.RelatedForm = Nothing
        Me.CmbTipoDeclaracion.Size = New System.Drawing.Size(273, 21)
        Me.CmbTipoDeclaracion.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.CmbTipoDeclaracion, "Tipo de Declaración del modelo")
        '
        'LblTipoDeclaracion
        '
        Me.LblTipoDeclaracion.AutoSize = True
        Me.LblTipoDeclaracion.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoDeclaracion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoDeclaracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoDeclaracion.Location = New System.Drawing.Point(115, 43)
        Me.LblTipoDeclaracion.Name = "LblTipoDeclaracion"
        Me.LblTipoDeclaracion.Size = New System.Drawing.Size(101, 13)
        Me.LblTipoDeclaracion.TabIndex = 8
        Me.LblTipoDeclaracion.Text = "Tipo de declaración"
        Me.LblTipoDeclaracion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEntregas
        '
        Me.LblEntregas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEntregas.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.LblEntregas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEntregas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntregas.Location = New System.Drawing.Point(260, 635)
        Me.LblEntregas.Name = "LblEntregas"
        Me.LblEntregas.Size = New System.Drawing.Size(170, 26)
        Me.LblEntregas.TabIndex = 11
        Me.LblEntregas.Text = "TOTAL ENTREGAS"
        Me.LblEntregas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblEntregas, "Total de operaciones de clientes")
        '
        'TxtTTTAdquisiciones
        '
        Me.TxtTTTAdquisiciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTTTAdquisiciones.BackColor = System.Drawing.Color.Thistle
        Me.TxtTTTAdquisiciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTTTAdquisiciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTTAdquisiciones.Location = New System.Drawing.Point(582, 635)
        Me.TxtTTTAdquisiciones.Name = "TxtTTTAdquisiciones"
        Me.TxtTTTAdquisiciones.Size = New System.Drawing.Size(170, 26)
        Me.TxtTTTAdquisiciones.TabIndex = 13
        Me.TxtTTTAdquisiciones.Text = "TOTAL ADQUISICIONES"
        Me.TxtTTTAdquisiciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.TxtTTTAdquisiciones, "Total de operaciones de proveedores")
        '
        'LblTotal
        '
        Me.LblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTotal.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.LblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(904, 635)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(170, 26)
        Me.LblTotal.TabIndex = 15
        Me.LblTotal.Text = "TOTAL"
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblTotal, "Suma total de operaciones de clientes y proveedores")
        '
        'TxtTTTA
        '
        Me.TxtTTTA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTTTA.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTTTA.DataBaseField = ""
        Me.TxtTTTA.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTTTA.Decimals = CType(2, Byte)
        Me.TxtTTTA.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTTTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTTA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTTTA.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTTTA.Location = New System.Drawing.Point(751, 635)
        Me.TxtTTTA.MaxRecommendedValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtTTTA.Maxvalue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtTTTA.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTTTA.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtTTTA.Name = "TxtTTTA"
        Me.TxtTTTA.ReadOnly = True
        Me.TxtTTTA.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtTTTA.Size = New System.Drawing.Size(147, 26)
        Me.TxtTTTA.TabIndex = 14
        Me.TxtTTTA.TabStop = False
        Me.TxtTTTA.Text = "0,00"
        Me.TxtTTTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTTTA, "Total de operaciones de proveedores")
        Me.TxtTTTA.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTotal
        '
        Me.TxtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTotal.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTotal.DataBaseField = ""
        Me.TxtTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotal.Decimals = CType(2, Byte)
        Me.TxtTotal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.Location = New System.Drawing.Point(1073, 635)
        Me.TxtTotal.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTotal.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtTotal.Size = New System.Drawing.Size(147, 26)
        Me.TxtTotal.TabIndex = 16
        Me.TxtTotal.TabStop = False
        Me.TxtTotal.Text = "0,00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTotal, "Suma total de operaciones de clientes y proveedores")
        Me.TxtTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTTTE
        '
        Me.TxtTTTE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTTTE.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTTTE.DataBaseField = ""
        Me.TxtTTTE.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTTTE.Decimals = CType(2, Byte)
        Me.TxtTTTE.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTTTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTTE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTTTE.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTTTE.Location = New System.Drawing.Point(429, 635)
        Me.TxtTTTE.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTTTE.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTTTE.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTTTE.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtTTTE.Name = "TxtTTTE"
        Me.TxtTTTE.ReadOnly = True
        Me.TxtTTTE.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtTTTE.Size = New System.Drawing.Size(147, 26)
        Me.TxtTTTE.TabIndex = 17
        Me.TxtTTTE.TabStop = False
        Me.TxtTTTE.Text = "0,00"
        Me.TxtTTTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTTTE, "Total de operaciones de clientes")
        Me.TxtTTTE.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtIdAnt
        '
        Me.TxtIdAnt.BackColor = System.Drawing.SystemColors.Control
        Me.TxtIdAnt.DataBaseField = "IDAnt"
        Me.TxtIdAnt.DataBaseValue = ""
        Me.TxtIdAnt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtIdAnt.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtIdAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdAnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIdAnt.Location = New System.Drawing.Point(397, 60)
        Me.TxtIdAnt.MaxLength = 4
        Me.TxtIdAnt.Name = "TxtIdAnt"
        Me.TxtIdAnt.ReadOnly = True
        Me.TxtIdAnt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtIdAnt.RelatedForm = Nothing
        Me.TxtIdAnt.RelatedTable = Nothing
        Me.TxtIdAnt.Size = New System.Drawing.Size(121, 20)
        Me.TxtIdAnt.TabIndex = 18
        Me.MainToolTip.SetToolTip(Me.TxtIdAnt, "Id de la declaración anterior en caso de Sustitutiva o Complementaria")
        '
        'LblIdAnt
        '
        Me.LblIdAnt.AutoSize = True
        Me.LblIdAnt.BackColor = System.Drawing.SystemColors.Control
        Me.LblIdAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdAnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIdAnt.Location = New System.Drawing.Point(394, 44)
        Me.LblIdAnt.Name = "LblIdAnt"
        Me.LblIdAnt.Size = New System.Drawing.Size(117, 13)
        Me.LblIdAnt.TabIndex = 19
        Me.LblIdAnt.Text = "ID Declaración Anterior"
        Me.LblIdAnt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TModelo347
        '
        Me.TModelo347.EnsureUpdate = True
        Me.TModelo347.MaxIdLenght = CType(4, Byte)
        Me.TModelo347.QuickMaxRegisters = CType(30, Short)
        Me.TModelo347.TableName = "Modelo347"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.BtnNuevoModelo, Me.BtnExport, Me.ToolStripSeparator1, Me.BtnCartasPrevisualizar, Me.BtnCartasImprimir, Me.BtnCartasPDF, Me.BtnCartasMail})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1232, 31)
        Me.SecondaryStrip.TabIndex = 20
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'BtnNuevoModelo
        '
        Me.BtnNuevoModelo.Image = My.Resources.Resources.Vincular
        Me.BtnNuevoModelo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNuevoModelo.Name = "BtnNuevoModelo"
        Me.BtnNuevoModelo.Size = New System.Drawing.Size(114, 28)
        Me.BtnNuevoModelo.Text = "Nuevo Modelo"
        Me.BtnNuevoModelo.ToolTipText = "Crea un Nuevo modelo 347 a partir de los datos encontrados en las facturas emitid" &
    "as y recibidas."
        '
        'BtnExport
        '
        Me.BtnExport.Image = My.Resources.Resources.aeat
        Me.BtnExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(149, 28)
        Me.BtnExport.Text = "Exportar fichero AEAT"
        Me.BtnExport.ToolTipText = "Genera el Fichero 347 para exportar."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'BtnCartasPrevisualizar
        '
        Me.BtnCartasPrevisualizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCartasPrevisualizar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCartasPrevisualizarAll, Me.BtnCartasPrevisualizarOnlyOne})
        Me.BtnCartasPrevisualizar.Image = My.Resources.Resources.PrintPreview
        Me.BtnCartasPrevisualizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCartasPrevisualizar.Name = "BtnCartasPrevisualizar"
        Me.BtnCartasPrevisualizar.Size = New System.Drawing.Size(40, 28)
        Me.BtnCartasPrevisualizar.Text = "Previsualizar Cartas"
        Me.BtnCartasPrevisualizar.ToolTipText = "Previsualiza las cartas del Modelo 347 para todos los operadores."
        '
        'BtnCartasPrevisualizarAll
        '
        Me.BtnCartasPrevisualizarAll.Name = "BtnCartasPrevisualizarAll"
        Me.BtnCartasPrevisualizarAll.Size = New System.Drawing.Size(244, 22)
        Me.BtnCartasPrevisualizarAll.Text = "Todas las cartas"
        Me.BtnCartasPrevisualizarAll.ToolTipText = "Previsualiza todas las cartas"
        '
        'BtnCartasPrevisualizarOnlyOne
        '
        Me.BtnCartasPrevisualizarOnlyOne.Name = "BtnCartasPrevisualizarOnlyOne"
        Me.BtnCartasPrevisualizarOnlyOne.Size = New System.Drawing.Size(244, 22)
        Me.BtnCartasPrevisualizarOnlyOne.Text = "Carta del operador seleccionado"
        Me.BtnCartasPrevisualizarOnlyOne.ToolTipText = "Previsualiza la carta del operador seleccionado"
        '
        'BtnCartasImprimir
        '
        Me.BtnCartasImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCartasImprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCartasImprimirAll, Me.BtnCartasImprimirOnlyOne})
        Me.BtnCartasImprimir.Image = My.Resources.Resources.Printer
        Me.BtnCartasImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCartasImprimir.Name = "BtnCartasImprimir"
        Me.BtnCartasImprimir.Size = New System.Drawing.Size(40, 28)
        Me.BtnCartasImprimir.Text = "Imprimir Cartas"
        Me.BtnCartasImprimir.ToolTipText = "Imprime las cartas del Modelo 347 para todos los operadores."
        '
        'BtnCartasImprimirAll
        '
        Me.BtnCartasImprimirAll.Name = "BtnCartasImprimirAll"
        Me.BtnCartasImprimirAll.Size = New System.Drawing.Size(244, 22)
        Me.BtnCartasImprimirAll.Text = "Todas las cartas"
        Me.BtnCartasImprimirAll.ToolTipText = "Imprime todas las cartas"
        '
        'BtnCartasImprimirOnlyOne
        '
        Me.BtnCartasImprimirOnlyOne.Name = "BtnCartasImprimirOnlyOne"
        Me.BtnCartasImprimirOnlyOne.Size = New System.Drawing.Size(244, 22)
        Me.BtnCartasImprimirOnlyOne.Text = "Carta del operador seleccionado"
        Me.BtnCartasImprimirOnlyOne.ToolTipText = "Imprimir la carta del operador seleccionado"
        '
        'BtnCartasPDF
        '
        Me.BtnCartasPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCartasPDF.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCartasPdfAll, Me.BtnCartasPdfOnlyOne})
        Me.BtnCartasPDF.Image = My.Resources.Resources.pdf
        Me.BtnCartasPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCartasPDF.Name = "BtnCartasPDF"
        Me.BtnCartasPDF.Size = New System.Drawing.Size(40, 28)
        Me.BtnCartasPDF.Text = "Cartas a PDF"
        Me.BtnCartasPDF.ToolTipText = "Genera PDF de las cartas del Modelo 347 para todos los operadores."
        '
        'BtnCartasPdfAll
        '
        Me.BtnCartasPdfAll.Name = "BtnCartasPdfAll"
        Me.BtnCartasPdfAll.Size = New System.Drawing.Size(244, 22)
        Me.BtnCartasPdfAll.Text = "Todas las cartas"
        Me.BtnCartasPdfAll.ToolTipText = "Genera PDF de todas las cartas"
        '
        'BtnCartasPdfOnlyOne
        '
        Me.BtnCartasPdfOnlyOne.Name = "BtnCartasPdfOnlyOne"
        Me.BtnCartasPdfOnlyOne.Size = New System.Drawing.Size(244, 22)
        Me.BtnCartasPdfOnlyOne.Text = "Carta del operador seleccionado"
        Me.BtnCartasPdfOnlyOne.ToolTipText = "Genera PDF de la carta del operador Seleccionado"
        '
        'BtnCartasMail
        '
        Me.BtnCartasMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCartasMail.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCartasEMailAll, Me.BtnCartasEMailAllToOne, Me.BtnCartasEMailOnlyOne, Me.BtnCartasEMailOnlyOneToOne})
        Me.BtnCartasMail.Image = My.Resources.Resources.mail_send
        Me.BtnCartasMail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCartasMail.Name = "BtnCartasMail"
        Me.BtnCartasMail.Size = New System.Drawing.Size(40, 28)
        Me.BtnCartasMail.Text = "Enviar Mail con las cartas"
        Me.BtnCartasMail.ToolTipText = "Enviar Mail con las cartas del Modelo 347 para todos los operadores."
        '
        'BtnCartasEMailAll
        '
        Me.BtnCartasEMailAll.Name = "BtnCartasEMailAll"
        Me.BtnCartasEMailAll.Size = New System.Drawing.Size(423, 22)
        Me.BtnCartasEMailAll.Text = "Todas las cartas (Cada una a su destinatario)"
        Me.BtnCartasEMailAll.ToolTipText = "Envia las cartas por E-Mail a sus respectivos destinatarios"
        '
        'BtnCartasEMailAllToOne
        '
        Me.BtnCartasEMailAllToOne.Name = "BtnCartasEMailAllToOne"
        Me.BtnCartasEMailAllToOne.Size = New System.Drawing.Size(423, 22)
        Me.BtnCartasEMailAllToOne.Text = "Todas las Cartas (Seleccionar destinatario Manual)"
        Me.BtnCartasEMailAllToOne.ToolTipText = "Envia las cartas por E-Mail al e-mail que se indique a continuación."
        '
        'BtnCartasEMailOnlyOne
        '
        Me.BtnCartasEMailOnlyOne.Name = "BtnCartasEMailOnlyOne"
        Me.BtnCartasEMailOnlyOne.Size = New System.Drawing.Size(423, 22)
        Me.BtnCartasEMailOnlyOne.Text = "Carta del operador seleccionado (a su destinatario)"
        Me.BtnCartasEMailOnlyOne.ToolTipText = "Envia la carta seleccionado a su destinatario"
        '
        'BtnCartasEMailOnlyOneToOne
        '
        Me.BtnCartasEMailOnlyOneToOne.Name = "BtnCartasEMailOnlyOneToOne"
        Me.BtnCartasEMailOnlyOneToOne.Size = New System.Drawing.Size(423, 22)
        Me.BtnCartasEMailOnlyOneToOne.Text = "Carta del operador seleccionado (Seleccionar destinatario Manual)"
        Me.BtnCartasEMailOnlyOneToOne.ToolTipText = "Envia la carta seleccionado a un destinatario seleccionado manualmente"
        '
        'FrmMod347
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1232, 668)
        Me.Controls.Add(Me.LblIdAnt)
        Me.Controls.Add(Me.TxtIdAnt)
        Me.Controls.Add(Me.TxtTTTE)
        Me.Controls.Add(Me.TxtTotal)
        Me.Controls.Add(Me.TxtTTTA)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.TxtTTTAdquisiciones)
        Me.Controls.Add(Me.LblEntregas)
        Me.Controls.Add(Me.CmbTipoDeclaracion)
        Me.Controls.Add(Me.LblTipoDeclaracion)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.LblModelo349)
        Me.Controls.Add(Me.TxtEjercicio)
        Me.Controls.Add(Me.LblEjercicio)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TModelo347
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmMod347"
        Me.Text = "Modelo 347 (Declaración anual operaciones con terceras personas.)"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.TxtCodigo, 0)
        Me.Controls.SetChildIndex(Me.LblCodigo, 0)
        Me.Controls.SetChildIndex(Me.LblEjercicio, 0)
        Me.Controls.SetChildIndex(Me.TxtEjercicio, 0)
        Me.Controls.SetChildIndex(Me.LblModelo349, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        Me.Controls.SetChildIndex(Me.LblTipoDeclaracion, 0)
        Me.Controls.SetChildIndex(Me.CmbTipoDeclaracion, 0)
        Me.Controls.SetChildIndex(Me.LblEntregas, 0)
        Me.Controls.SetChildIndex(Me.TxtTTTAdquisiciones, 0)
        Me.Controls.SetChildIndex(Me.LblTotal, 0)
        Me.Controls.SetChildIndex(Me.TxtTTTA, 0)
        Me.Controls.SetChildIndex(Me.TxtTotal, 0)
        Me.Controls.SetChildIndex(Me.TxtTTTE, 0)
        Me.Controls.SetChildIndex(Me.TxtIdAnt, 0)
        Me.Controls.SetChildIndex(Me.LblIdAnt, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.DgvOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpLiquidacion.ResumeLayout(False)
        Me.TbpInmuebles.ResumeLayout(False)
        Me.Layout_inmuebles.ResumeLayout(False)
        CType(Me.DgvInmuebles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TbpFacturas.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
