Imports Pribeza
Imports FENLEREN
Imports FENLEREN.Windows.Maestros
Imports FENLEREN.Windows.Maestros.Otros

Namespace Maestros.Clientes

    Partial Public Class DlgDelegaciones
        Inherits FENLEREN.Windows.Components.BaseWindow

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart7()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDelegaciones))
            Dim fieldrelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Me.LblCpFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
            Me.LblCpFact.Name = "LblCpFact"
            Me.LblCpFact.Size = New System.Drawing.Size(112, 18)
            Me.LblCpFact.TabIndex = 2
            Me.LblCpFact.Text = "CP Facturación"
            Me.LblCpFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblProvinciaFact.AutoSize = True
            Me.LblProvinciaFact.BackColor = System.Drawing.SystemColors.Control
            Me.LblProvinciaFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblProvinciaFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblProvinciaFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblProvinciaFact.Location = New System.Drawing.Point(785, 4)
            Me.LblProvinciaFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            Me.LblProvinciaFact.Name = "LblProvinciaFact"
            Me.LblProvinciaFact.Size = New System.Drawing.Size(176, 14)
            Me.LblProvinciaFact.TabIndex = 7
            Me.LblProvinciaFact.Text = "Provincia Facturación"
            Me.LblProvinciaFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblPaisFact.AutoSize = True
            Me.LblPaisFact.BackColor = System.Drawing.SystemColors.Control
            Me.LblPaisFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPaisFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPaisFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPaisFact.Location = New System.Drawing.Point(969, 4)
            Me.LblPaisFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
            Me.LblPaisFact.Name = "LblPaisFact"
            Me.LblPaisFact.Size = New System.Drawing.Size(178, 18)
            Me.LblPaisFact.TabIndex = 9
            Me.LblPaisFact.Text = "País Facturación"
            Me.LblPaisFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CmdSearchPoblaFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchPoblaFact.Image = My.Resources.Resources.Magnify
            Me.CmdSearchPoblaFact.Location = New System.Drawing.Point(477, 26)
            Me.CmdSearchPoblaFact.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
            Me.CmdSearchPoblaFact.Name = "CmdSearchPoblaFact"
            Me.CmdSearchPoblaFact.Size = New System.Drawing.Size(28, 25)
            Me.CmdSearchPoblaFact.TabIndex = 4
            Me.CmdSearchPoblaFact.TextBox = Me.TxtCpFact
            Me.MainToolTip.SetToolTip(Me.CmdSearchPoblaFact, "Seleccione Código Postal de Facturación")
            Me.TxtCpFact.BackColor = System.Drawing.Color.Empty
            Me.TxtCpFact.DataBaseField = "CPFact"
            Me.TxtCpFact.DataBaseValue = ""
            Me.TxtCpFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCpFact.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtCpFact.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtCpFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCpFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCpFact.Location = New System.Drawing.Point(360, 26)
            Me.TxtCpFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            Me.TxtCpFact.MaxLength = 10
            Me.TxtCpFact.Name = "TxtCpFact"
            Me.TxtCpFact.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtCpFact.RelatedForm = Nothing
            Me.TxtCpFact.RelatedTable = Nothing
            Me.TxtCpFact.Size = New System.Drawing.Size(112, 22)
            Me.TxtCpFact.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtCpFact, "Código Postal de Facturación")
            Me.CmbPoblacionFact.BackColor = System.Drawing.Color.Empty
            Me.CmbPoblacionFact.ContentType = Pribeza.WinForms.DbContentType.Text
            Me.CmbPoblacionFact.DataBaseField = "PoblacionFact"
            Me.CmbPoblacionFact.DataBaseValue = ""
            Me.CmbPoblacionFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbPoblacionFact.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbPoblacionFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbPoblacionFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbPoblacionFact.FormattingEnabled = True
            Me.CmbPoblacionFact.Location = New System.Drawing.Point(512, 26)
            Me.CmbPoblacionFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            Me.CmbPoblacionFact.MaxLength = 100
            Me.CmbPoblacionFact.Name = "CmbPoblacionFact"
            Me.CmbPoblacionFact.RelatedForm = Nothing
            Me.CmbPoblacionFact.Size = New System.Drawing.Size(265, 24)
            Me.CmbPoblacionFact.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.CmbPoblacionFact, "Población de Facturación")
            Me.CmbProvinciaFact.BackColor = System.Drawing.Color.Empty
            Me.CmbProvinciaFact.ContentType = Pribeza.WinForms.DbContentType.Text
            Me.CmbProvinciaFact.DataBaseField = "ProvinciaFact"
            Me.CmbProvinciaFact.DataBaseValue = ""
            Me.CmbProvinciaFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbProvinciaFact.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbProvinciaFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbProvinciaFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbProvinciaFact.FormattingEnabled = True
            Me.CmbProvinciaFact.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
            Me.CmbProvinciaFact.Location = New System.Drawing.Point(785, 26)
            Me.CmbProvinciaFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            Me.CmbProvinciaFact.MaxLength = 100
            Me.CmbProvinciaFact.Name = "CmbProvinciaFact"
            Me.CmbProvinciaFact.RelatedForm = Nothing
            Me.CmbProvinciaFact.Size = New System.Drawing.Size(176, 24)
            Me.CmbProvinciaFact.TabIndex = 8
            Me.MainToolTip.SetToolTip(Me.CmbProvinciaFact, "Provincia de Facturación")
            Me.CmbPaisFact.BackColor = System.Drawing.Color.Empty
            Me.CmbPaisFact.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
            Me.CmbPaisFact.DataBaseField = "PaisFact"
            Me.CmbPaisFact.DataBaseValue = Nothing
            Me.CmbPaisFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbPaisFact.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbPaisFact.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbPaisFact.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbPaisFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbPaisFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbPaisFact.FormattingEnabled = True
            Me.CmbPaisFact.Location = New System.Drawing.Point(969, 26)
            Me.CmbPaisFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            Me.CmbPaisFact.Name = "CmbPaisFact"
            Me.CmbPaisFact.RelatedForm = GetType(Maestros.Clientes.FrmPaises)
            Me.CmbPaisFact.Size = New System.Drawing.Size(178, 23)
            Me.CmbPaisFact.TabIndex = 10
            Me.MainToolTip.SetToolTip(Me.CmbPaisFact, "País de Facturación")
            Me.LblDomicilioFact.AutoSize = True
            Me.LblDomicilioFact.BackColor = System.Drawing.SystemColors.Control
            Me.LblDomicilioFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblDomicilioFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDomicilioFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblDomicilioFact.Location = New System.Drawing.Point(4, 4)
            Me.LblDomicilioFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
            Me.LblDomicilioFact.Name = "LblDomicilioFact"
            Me.LblDomicilioFact.Size = New System.Drawing.Size(348, 18)
            Me.LblDomicilioFact.TabIndex = 0
            Me.LblDomicilioFact.Text = "Domicilio Facturación"
            Me.LblDomicilioFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.TxtDomicilioFact.BackColor = System.Drawing.Color.Empty
            Me.TxtDomicilioFact.DataBaseField = "DomicilioFact"
            Me.TxtDomicilioFact.DataBaseValue = ""
            Me.TxtDomicilioFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtDomicilioFact.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtDomicilioFact.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtDomicilioFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtDomicilioFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtDomicilioFact.Location = New System.Drawing.Point(4, 26)
            Me.TxtDomicilioFact.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            Me.TxtDomicilioFact.MaxLength = 200
            Me.TxtDomicilioFact.Name = "TxtDomicilioFact"
            Me.TxtDomicilioFact.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtDomicilioFact.RelatedForm = Nothing
            Me.TxtDomicilioFact.RelatedTable = Nothing
            Me.TxtDomicilioFact.Size = New System.Drawing.Size(348, 22)
            Me.TxtDomicilioFact.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtDomicilioFact, "Domicilio de Facturación")
            Me.LblEnvioFras.AutoSize = True
            Me.LblEnvioFras.BackColor = System.Drawing.Color.LightGreen
            Me.LblEnvioFras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblEnvioFras.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblEnvioFras.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
            Me.LblEnvioFras.ForeColor = System.Drawing.Color.Navy
            Me.LblEnvioFras.Location = New System.Drawing.Point(4, 80)
            Me.LblEnvioFras.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
            Me.LblEnvioFras.Name = "LblEnvioFras"
            Me.LblEnvioFras.Size = New System.Drawing.Size(1143, 25)
            Me.LblEnvioFras.TabIndex = 2
            Me.LblEnvioFras.Text = "Dirección de envío de facturas"
            Me.LblEnvioFras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.LblDatosTransporte.AutoSize = True
            Me.LblDatosTransporte.BackColor = System.Drawing.Color.LightGreen
            Me.LblDatosTransporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblDatosTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblDatosTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
            Me.LblDatosTransporte.ForeColor = System.Drawing.Color.Navy
            Me.LblDatosTransporte.Location = New System.Drawing.Point(4, 0)
            Me.LblDatosTransporte.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
            Me.LblDatosTransporte.Name = "LblDatosTransporte"
            Me.LblDatosTransporte.Size = New System.Drawing.Size(1143, 25)
            Me.LblDatosTransporte.TabIndex = 0
            Me.LblDatosTransporte.Text = "Datos del transporte"
            Me.LblDatosTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.TableLayoutPanel1.ColumnCount = 5
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.TableLayoutPanel1.Controls.Add(Me.TxtTransporte, 0, 1)
            Me.TableLayoutPanel1.Controls.Add(Me.TxtNombreTransporte, 2, 1)
            Me.TableLayoutPanel1.Controls.Add(Me.CmdSearchTransporte, 1, 1)
            Me.TableLayoutPanel1.Controls.Add(Me.LblTransporte, 0, 0)
            Me.TableLayoutPanel1.Controls.Add(Me.LblNombreTransporte, 2, 0)
            Me.TableLayoutPanel1.Controls.Add(Me.LblTipoPortes, 3, 0)
            Me.TableLayoutPanel1.Controls.Add(Me.CmbTipoPortes, 3, 1)
            Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 25)
            Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
            Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
            Me.TableLayoutPanel1.RowCount = 2
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.TableLayoutPanel1.Size = New System.Drawing.Size(1151, 55)
            Me.TableLayoutPanel1.TabIndex = 1
            Me.TxtTransporte.AutoFill = True
            Me.TxtTransporte.BackColor = System.Drawing.SystemColors.Control
            Me.TxtTransporte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtTransporte.DataBaseField = "Transporte"
            Me.TxtTransporte.DataBaseValue = ""
            Me.TxtTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtTransporte.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTransporte.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTransporte.Location = New System.Drawing.Point(4, 26)
            Me.TxtTransporte.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            Me.TxtTransporte.MaxLength = 6
            Me.TxtTransporte.Name = "TxtTransporte"
            Me.TxtTransporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
            fieldrelation1.FieldName = "Nombre"
            fieldrelation1.RelatedControl = Me.TxtNombreTransporte
            Me.TxtTransporte.RelatedFields.Add(fieldrelation1)
            Me.TxtTransporte.RelatedForm = GetType(Maestros.Otros.FrmTransportistas)
            Me.TxtTransporte.RelatedTable = Me.TTransportistas
            Me.TxtTransporte.Size = New System.Drawing.Size(99, 22)
            Me.TxtTransporte.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtTransporte, "Indica el código del transportista habitual para esta delegación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este valor s" & _
                    "e carrga por defecto en los documentos de venta.")
            Me.TTransportistas.MaxIdLenght = CType(6, Byte)
            Me.TTransportistas.QuickMaxRegisters = CType(30, Short)
            Me.TTransportistas.TableName = "Transportistas"
            Me.CmdSearchTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchTransporte.Image = CType(resources.GetObject("CmdSearchTransporte.Image"), System.Drawing.Image)
            Me.CmdSearchTransporte.Location = New System.Drawing.Point(108, 26)
            Me.CmdSearchTransporte.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
            Me.CmdSearchTransporte.Name = "CmdSearchTransporte"
            Me.CmdSearchTransporte.Size = New System.Drawing.Size(28, 25)
            Me.CmdSearchTransporte.TabIndex = 2
            Me.CmdSearchTransporte.TextBox = Me.TxtTransporte
            Me.MainToolTip.SetToolTip(Me.CmdSearchTransporte, "Seleccione Código Postal")
            Me.LblTransporte.AutoSize = True
            Me.LblTransporte.BackColor = System.Drawing.SystemColors.Control
            Me.LblTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTransporte.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTransporte.Location = New System.Drawing.Point(4, 0)
            Me.LblTransporte.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
            Me.LblTransporte.Name = "LblTransporte"
            Me.LblTransporte.Size = New System.Drawing.Size(99, 22)
            Me.LblTransporte.TabIndex = 0
            Me.LblTransporte.Text = "Transporte"
            Me.LblTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblNombreTransporte.AutoSize = True
            Me.LblNombreTransporte.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreTransporte.Location = New System.Drawing.Point(143, 0)
            Me.LblNombreTransporte.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
            Me.LblNombreTransporte.Name = "LblNombreTransporte"
            Me.LblNombreTransporte.Size = New System.Drawing.Size(398, 22)
            Me.LblNombreTransporte.TabIndex = 3
            Me.LblNombreTransporte.Text = "Nombre del transportista"
            Me.LblNombreTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblTipoPortes.AutoSize = True
            Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
            Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTipoPortes.Location = New System.Drawing.Point(549, 0)
            Me.LblTipoPortes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
            Me.LblTipoPortes.Name = "LblTipoPortes"
            Me.LblTipoPortes.Size = New System.Drawing.Size(192, 22)
            Me.LblTipoPortes.TabIndex = 5
            Me.LblTipoPortes.Text = "Tipo de portes"
            Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
            Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.Index
            Me.CmbTipoPortes.DataBaseField = "TipoPortes"
            Me.CmbTipoPortes.DataBaseValue = -1
            Me.CmbTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbTipoPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbTipoPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbTipoPortes.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbTipoPortes.Items.AddRange(New Object() {"Debidos", "Debidos y Descontados", "Pagados y Cargados", "Pagados"})
            Me.CmbTipoPortes.Location = New System.Drawing.Point(549, 26)
            Me.CmbTipoPortes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
            Me.CmbTipoPortes.Name = "CmbTipoPortes"
            Me.CmbTipoPortes.RelatedForm = Nothing
            Me.CmbTipoPortes.Size = New System.Drawing.Size(192, 23)
            Me.CmbTipoPortes.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Tipo de portes por defecto para esta delegación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este valor se a" & _
                    "plica por defecto en los documentos de venta.")
            Me.CtxCopiarCondiciones.ImageScalingSize = New System.Drawing.Size(20, 20)
            Me.CtxCopiarCondiciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCopiaCondicionesDeCliente, Me.MnuCopiaCondicionesDeDelegacion, Me.MnuCopiaCondicionesSeparador, Me.MnuCopiaCondicionesExportar})
            Me.CtxCopiarCondiciones.Name = "CtxCopyDtos"
            Me.CtxCopiarCondiciones.Size = New System.Drawing.Size(247, 82)
            Me.MnuCopiaCondicionesDeCliente.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCopiaCondicionesDeCliente_Agrega, Me.MnuCopiaCondicionesDeCliente_Reemplaza})
            Me.MnuCopiaCondicionesDeCliente.Name = "MnuCopiaCondicionesDeCliente"
            Me.MnuCopiaCondicionesDeCliente.Size = New System.Drawing.Size(246, 24)
            Me.MnuCopiaCondicionesDeCliente.Text = "Copiar desde Cliente"
            Me.MnuCopiaCondicionesDeCliente_Agrega.Name = "MnuCopiaCondicionesDeCliente_Agrega"
            Me.MnuCopiaCondicionesDeCliente_Agrega.Size = New System.Drawing.Size(254, 26)
            Me.MnuCopiaCondicionesDeCliente_Agrega.Text = "Agregar a la lista actual"
            Me.MnuCopiaCondicionesDeCliente_Reemplaza.Name = "MnuCopiaCondicionesDeCliente_Reemplaza"
            Me.MnuCopiaCondicionesDeCliente_Reemplaza.Size = New System.Drawing.Size(254, 26)
            Me.MnuCopiaCondicionesDeCliente_Reemplaza.Text = "Reemplazar la lista actual"
            Me.MnuCopiaCondicionesDeDelegacion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCopiaCondicionesDeDelegacion_Agrega, Me.MnuCopiaCondicionesDeDelegacion_Reemplaza})
            Me.MnuCopiaCondicionesDeDelegacion.Name = "MnuCopiaCondicionesDeDelegacion"
            Me.MnuCopiaCondicionesDeDelegacion.Size = New System.Drawing.Size(246, 24)
            Me.MnuCopiaCondicionesDeDelegacion.Text = "Copiar desde Delegación"
            Me.MnuCopiaCondicionesDeDelegacion_Agrega.Name = "MnuCopiaCondicionesDeDelegacion_Agrega"
            Me.MnuCopiaCondicionesDeDelegacion_Agrega.Size = New System.Drawing.Size(254, 26)
            Me.MnuCopiaCondicionesDeDelegacion_Agrega.Text = "Agregar a la lista actual"
            Me.MnuCopiaCondicionesDeDelegacion_Reemplaza.Name = "MnuCopiaCondicionesDeDelegacion_Reemplaza"
            Me.MnuCopiaCondicionesDeDelegacion_Reemplaza.Size = New System.Drawing.Size(254, 26)
            Me.MnuCopiaCondicionesDeDelegacion_Reemplaza.Text = "Reemplazar la lista actual"
            Me.MnuCopiaCondicionesSeparador.Name = "MnuCopiaCondicionesSeparador"
            Me.MnuCopiaCondicionesSeparador.Size = New System.Drawing.Size(243, 6)
            Me.MnuCopiaCondicionesExportar.Name = "MnuCopiaCondicionesExportar"
            Me.MnuCopiaCondicionesExportar.Size = New System.Drawing.Size(246, 24)
            Me.MnuCopiaCondicionesExportar.Text = "Exportar datos"
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
            Me.ClientSize = New System.Drawing.Size(1167, 734)
            Me.Controls.Add(Me.MainTabControl)
            Me.DB = Me.TDelegaciones
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.IDTextBox = Me.TxtCodigo
            Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
            Me.Name = "DlgDelegaciones"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Delegaciones por cliente"
            Me.Controls.SetChildIndex(Me.MainTabControl, 0)
            CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MainLayout.ResumeLayout(False)
            Me.MainLayout.PerformLayout()
            CType(Me.DGVContactos, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Row01.ResumeLayout(False)
            Me.Row01.PerformLayout()
            Me.Row02.ResumeLayout(False)
            Me.Row02.PerformLayout()
            Me.Row04.ResumeLayout(False)
            Me.Row04.PerformLayout()
            Me.Row03.ResumeLayout(False)
            Me.Row03.PerformLayout()
            CType(Me.DgvPreciosCliente, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Row06.ResumeLayout(False)
            Me.Row06.PerformLayout()
            Me.Row05.ResumeLayout(False)
            Me.Row05.PerformLayout()
            CType(Me.DgvDtosCliente, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MainTabControl.ResumeLayout(False)
            Me.TbpGeneral.ResumeLayout(False)
            Me.TbpCondiciones.ResumeLayout(False)
            Me.LayoutCondiciones.ResumeLayout(False)
            Me.LayoutCondiciones.PerformLayout()
            Me.TbgMasDatos.ResumeLayout(False)
            Me.OtrosDatosLayout.ResumeLayout(False)
            Me.OtrosDatosLayout.PerformLayout()
            Me.Row12.ResumeLayout(False)
            Me.Row12.PerformLayout()
            Me.TableLayoutPanel4.ResumeLayout(False)
            Me.TableLayoutPanel4.PerformLayout()
            Me.Row13.ResumeLayout(False)
            Me.Row13.PerformLayout()
            Me.Row14.ResumeLayout(False)
            Me.Row14.PerformLayout()
            CType(Me.DgvHorarios, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DgvVacaciones, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Row11.ResumeLayout(False)
            Me.Row11.PerformLayout()
            Me.TableLayoutPanel1.ResumeLayout(False)
            Me.TableLayoutPanel1.PerformLayout()
            Me.CtxCopiarCondiciones.ResumeLayout(False)
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

    End Class

End Namespace
