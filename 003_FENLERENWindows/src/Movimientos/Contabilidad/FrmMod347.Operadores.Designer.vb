Namespace Movimientos.Contabilidad
Partial Class FrmMod347
    Inherits FENLEREN.Windows.Components.BaseWindow

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DgvTextBoxCell55 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvComboBoxCell11 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMod347))
        Dim DgvComboBoxCell22 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvTextBoxCell11 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim cFR3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim cFR4 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim cFR5 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell44 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim cFR1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim cFR2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim cFR6 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell22 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell11 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell22 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell33 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvTextBoxCell33 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvCheckBoxCell11 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell()
        Dim DgvCheckBoxCell22 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell()
        Dim DgvNumericCell44 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell55 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()

        Me.ClNombre.RelatedForm = Nothing
        DgvTextBoxCell55.DataTable = Nothing
        DgvTextBoxCell55.DataValue = ""
        DgvTextBoxCell55.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell55.ShowButton = False
        Me.ClNombre.SummaryCell = DgvTextBoxCell55
        Me.ClNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombre.SummaryCellStyle.Font = Nothing
        Me.ClNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombre.ToolTipText = "Nombre "
        Me.ClNombre.Visible = False

        TxtCodigo.AcceptsReturn = False
        TxtCodigo.AcceptsTab = False
        TxtCodigo.AutoCompleteCustomSource = False
        TxtCodigo.AutoCompleteMode = False
        TxtCodigo.AutoCompleteSource = False
        TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtCodigo.FillCharacter = "0"c
        TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        TxtCodigo.Lines = False
        TxtCodigo.Location = New System.Drawing.Point(62, 60)
        TxtCodigo.MaxLength = 4
        TxtCodigo.Name = "TxtCodigo"
        TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtCodigo.ScrollBars = False
        TxtCodigo.Size = New System.Drawing.Size(50, 20)
        TxtCodigo.TabIndex = 3

        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Id del Modelo")


        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = New Decimal(New Integer() {2020, 0, 0, 0})
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(12, 60)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(44, 20)
        Me.TxtEjercicio.TabIndex = 1
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "2.020"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, "Ejercicio del Modelo")
        Me.TxtEjercicio.Value = New Decimal(New Integer() {2020, 0, 0, 0})


        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(9, 44)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(47, 13)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(64, 44)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(18, 13)
        Me.LblCodigo.TabIndex = 2
        Me.LblCodigo.Text = "ID"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.LstFacturasOperacion, 0, 2)
        Me.MainLayout.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.MainLayout.Controls.Add(Me.DgvOperadores, 0, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 3
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1196, 505)
        Me.MainLayout.TabIndex = 9
        Me.LstFacturasOperacion.AllowRemove = False
        Me.LstFacturasOperacion.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFN, Me.ClNFac, Me.ClNFecFac, Me.ClNFecValor, Me.ClNFecCont, Me.ClNTipoTercero, Me.ClNCodigoTercero, Me.ClNNombre, Me.ClNRegimenIva, Me.ClNTipoFactura, Me.ClNBase, Me.ClNRec, Me.ClNIva, Me.ClNTotal})
        Me.LstFacturasOperacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFacturasOperacion.FullRowSelect = True
        Me.LstFacturasOperacion.HideSelection = False
        Me.LstFacturasOperacion.Location = New System.Drawing.Point(3, 365)
        Me.LstFacturasOperacion.MultiSelect = False
        Me.LstFacturasOperacion.Name = "LstFacturasOperacion"
        Me.LstFacturasOperacion.Size = New System.Drawing.Size(1190, 137)
        Me.LstFacturasOperacion.TabIndex = 3
        Me.LstFacturasOperacion.UseCompatibleStateImageBehavior = False
        Me.LstFacturasOperacion.View = System.Windows.Forms.View.Details
        Me.LstFacturasOperacion.VirtualMode = True
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClFN, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClFN, "String")
        Me.ClFN.Text = "Nº "

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNFac, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNFac, "String")
        Me.ClNFac.Text = "Nº Factura"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNFecFac, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNFecFac, "DateTime")
        Me.ClNFecFac.Text = "Fecha Factura"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNFecValor, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNFecValor, "DateTime")
        Me.ClNFecValor.Text = "Fecha Valor"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNFecCont, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNFecCont, "DateTime")
        Me.ClNFecCont.Text = "Fecha Contable"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNTipoTercero, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNTipoTercero, "String")
        Me.ClNTipoTercero.Text = "Tipo Tercero"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNCodigoTercero, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNCodigoTercero, "String")
        Me.ClNCodigoTercero.Text = "Codigo"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNNombre, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNNombre, "String")
        Me.ClNNombre.Text = "Nombre Fiscal"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNRegimenIva, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNRegimenIva, "String")
        Me.ClNRegimenIva.Text = "Régimen IVA"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNTipoFactura, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNTipoFactura, "String")
        Me.ClNTipoFactura.Text = "Tipo Factura"

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNBase, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNBase, "Decimal")
        Me.ClNBase.Text = "Base Imponible"
        Me.ClNBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNRec, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNRec, "Decimal")
        Me.ClNRec.Text = "Recargo"
        Me.ClNRec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNIva, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNIva, "Decimal")
        Me.ClNIva.Text = "Iva"
        Me.ClNIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNTotal, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNTotal, "Decimal")
        Me.ClNTotal.Text = "Total"
        Me.ClNTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblLeyenda2, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblLeyenda1, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1190, 24)
        Me.TableLayoutPanel2.TabIndex = 0
        Me.LblLeyenda2.BackColor = System.Drawing.Color.Thistle
        Me.LblLeyenda2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeyenda2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLeyenda2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeyenda2.Location = New System.Drawing.Point(968, 0)
        Me.LblLeyenda2.Name = "LblLeyenda2"
        Me.LblLeyenda2.Size = New System.Drawing.Size(219, 24)
        Me.LblLeyenda2.TabIndex = 18
        Me.LblLeyenda2.Text = "Adquisiciones"
        Me.LblLeyenda2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblLeyenda1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.LblLeyenda1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeyenda1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLeyenda1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeyenda1.Location = New System.Drawing.Point(743, 0)
        Me.LblLeyenda1.Name = "LblLeyenda1"
        Me.LblLeyenda1.Size = New System.Drawing.Size(219, 24)
        Me.LblLeyenda1.TabIndex = 17
        Me.LblLeyenda1.Text = "Entregas"
        Me.LblLeyenda1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SameAsDefault
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperadores.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvOperadores.Columns.Add(Me.ClClave)
        Me.DgvOperadores.Columns.Add(Me.ClEsAcreedor)
        Me.DgvOperadores.Columns.Add(Me.ClTercero)
        Me.DgvOperadores.Columns.Add(Me.ClCliente)
        Me.DgvOperadores.Columns.Add(Me.ClProveedor)
        Me.DgvOperadores.Columns.Add(Me.ClNumero)
        Me.DgvOperadores.Columns.Add(Me.ClApellidos)
        Me.DgvOperadores.Columns.Add(Me.ClNombre)
        Me.DgvOperadores.Columns.Add(Me.ClCdPais)
        Me.DgvOperadores.Columns.Add(Me.ClDescPais)
        Me.DgvOperadores.Columns.Add(Me.ClEjercicioMetalico)
        Me.DgvOperadores.Columns.Add(Me.ClImporteMetalico)
        Me.DgvOperadores.Columns.Add(Me.ClImporte)
        Me.DgvOperadores.Columns.Add(Me.ClCodigoProvincia)
        Me.DgvOperadores.Columns.Add(Me.ClOperacionSeguro)
        Me.DgvOperadores.Columns.Add(Me.ClArrendamientoLocal)
        Me.DgvOperadores.Columns.Add(Me.ClImporteInmueble)
        Me.DgvOperadores.Columns.Add(Me.ClImporteOperaciones1T)
        Me.DgvOperadores.Columns.Add(Me.ClImporteInmueble1T)
        Me.DgvOperadores.Columns.Add(Me.ClImporteOperaciones2T)
        Me.DgvOperadores.Columns.Add(Me.ClImporteInmueble2T)
        Me.DgvOperadores.Columns.Add(Me.ClImporteOperaciones3T)
        Me.DgvOperadores.Columns.Add(Me.ClImporteInmueble3T)
        Me.DgvOperadores.Columns.Add(Me.ClImporteOperaciones4T)
        Me.DgvOperadores.Columns.Add(Me.ClImporteInmueble4T)
        Me.DgvOperadores.Columns.Add(Me.ClNifComunitario)
        Me.DgvOperadores.Columns.Add(Me.ClCriterioCaja)
        Me.DgvOperadores.Columns.Add(Me.ClInvSujPas)
        Me.DgvOperadores.Columns.Add(Me.ClRegDepositoAduanero)
        Me.DgvOperadores.Columns.Add(Me.ClImporteCriterioCaja)
        Me.DgvOperadores.DataTable = Me.TDetalleOperadores347
        Me.DgvOperadores.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperadores.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SameAsDefault
        Me.DgvOperadores.DefaultCellStyle.Font = Nothing
        Me.DgvOperadores.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperadores.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperadores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOperadores.EditorValue = Nothing
        Me.DgvOperadores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvOperadores.Location = New System.Drawing.Point(3, 33)
        Me.DgvOperadores.MarkFormAsModified = True
        Me.DgvOperadores.Name = "DgvOperadores"
        Me.DgvOperadores.ReadOnly = False
        Me.DgvOperadores.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvOperadores.RowsDefaultCellStyle.Font = Nothing
        Me.DgvOperadores.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvOperadores.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvOperadores.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperadores.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
        Me.DgvOperadores.RowsEditingCellStyle.Font = Nothing
        Me.DgvOperadores.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperadores.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperadores.Size = New System.Drawing.Size(1190, 326)
        Me.DgvOperadores.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvOperadores.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvOperadores.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvOperadores.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvOperadores.TabIndex = 1
        Me.ClClave.ButtonImage = Nothing
        Me.ClClave.CanDelete = False
        Me.ClClave.ColumnTitle = "Clave"
        Me.ClClave.ContentType = Pribeza.WinForms.DbContentType.VarChar
        Me.ClClave.DataBaseField = "Clave"
        Me.ClClave.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClClave.DefaultCellStyle.Font = Nothing
        Me.ClClave.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClClave.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClClave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClClave.FillWeight = CType(120, Byte)
        Me.ClClave.IsRequired = True
        Me.ClClave.Items.Add("A")
        Me.ClClave.Items.Add("B")
        Me.ClClave.Items.Add("C")
        Me.ClClave.Items.Add("D")
        Me.ClClave.Items.Add("E")
        Me.ClClave.Items.Add("F")
        Me.ClClave.Items.Add("G")
        Me.ClClave.Name = "ClClave"
        DgvComboBoxCell11.DataValue = ""
        DgvComboBoxCell11.ShowButton = False
        Me.ClClave.SummaryCell = DgvComboBoxCell11
        Me.ClClave.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClClave.SummaryCellStyle.Font = Nothing
        Me.ClClave.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClClave.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClClave.ToolTipText = resources.GetString("ClClave.ToolTipText")
        Me.ClClave.Width = 39
        Me.ClEsAcreedor.AutoCompleteCustomSource.AddRange(New String() {" ", "  ", "    "})
        Me.ClEsAcreedor.ButtonImage = Nothing
        Me.ClEsAcreedor.ColumnTitle = "Tipo Tercero"
        Me.ClEsAcreedor.ContentType = Pribeza.WinForms.DbContentType.Index
        Me.ClEsAcreedor.DataBaseField = "TipoTercero"
        Me.ClEsAcreedor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEsAcreedor.DefaultCellStyle.Font = Nothing
        Me.ClEsAcreedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEsAcreedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEsAcreedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClEsAcreedor.FillWeight = CType(100, Byte)
        Me.ClEsAcreedor.Items.Add("Proveedor")
        Me.ClEsAcreedor.Items.Add("Acreedor")
        Me.ClEsAcreedor.Items.Add("Cliente")
        Me.ClEsAcreedor.Name = "ClEsAcreedor"
        DgvComboBoxCell22.DataValue = ""
        DgvComboBoxCell22.ShowButton = False
        Me.ClEsAcreedor.SummaryCell = DgvComboBoxCell22
        Me.ClEsAcreedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEsAcreedor.SummaryCellStyle.Font = Nothing
        Me.ClEsAcreedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEsAcreedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEsAcreedor.ToolTipText = "Tipo de Tercero (Cliente, Proveedor, Acreedor)"
        Me.ClEsAcreedor.Width = 78
        Me.ClTercero.AutoFill = True
        Me.ClTercero.ButtonImage = My.Resources.Resources.Binoculares
        Me.ClTercero.ColumnTitle = "Tercero"
        Me.ClTercero.DataBaseField = "Tercero"
        Me.ClTercero.DataTable = Nothing
        Me.ClTercero.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTercero.DefaultCellStyle.Font = Nothing
        Me.ClTercero.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTercero.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTercero.FillWeight = CType(100, Byte)
        Me.ClTercero.MaxLenght = 6
        Me.ClTercero.Name = "ClTercero"
        Me.ClTercero.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClTercero.RelatedForm = Nothing
        Me.ClTercero.ShowButton = True
        DgvTextBoxCell11.DataTable = Nothing
        DgvTextBoxCell11.DataValue = ""
        DgvTextBoxCell11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell11.ShowButton = False
        Me.ClTercero.SummaryCell = DgvTextBoxCell11
        Me.ClTercero.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTercero.SummaryCellStyle.Font = Nothing
        Me.ClTercero.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTercero.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTercero.ToolTipText = "Código de Tercero"
        Me.ClTercero.Width = 79
        Me.ClCliente.AutoFill = True
        Me.ClCliente.ButtonImage = My.Resources.Resources.Binoculares
        Me.ClCliente.ColumnTitle = "Código Cli"
        Me.ClCliente.DataBaseField = "Cliente"
        Me.ClCliente.DataTable = Me.TClientes
        Me.ClCliente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCliente.DefaultCellStyle.Font = Nothing
        Me.ClCliente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCliente.FillWeight = CType(100, Byte)
        Me.ClCliente.MaxLenght = 6
        Me.ClCliente.Name = "ClCliente"
        Me.ClCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        cFR3.FieldName = "NIF"
        cFR3.RelatedColumn = Me.ClNumero
        cFR4.FieldName = "NombreFiscal"
        cFR4.RelatedColumn = Me.ClApellidos
        cFR5.FieldName = "Pais"
        cFR5.RelatedColumn = Me.ClCdPais
        Me.ClCliente.RelatedFields.Add(cFR3)
        Me.ClCliente.RelatedFields.Add(cFR4)
        Me.ClCliente.RelatedFields.Add(cFR5)
        Me.ClCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.ClCliente.ShowButton = True
        DgvTextBoxCell44.DataTable = Nothing
        DgvTextBoxCell44.DataValue = ""
        DgvTextBoxCell44.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell44.ShowButton = False
        Me.ClCliente.SummaryCell = DgvTextBoxCell44
        Me.ClCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCliente.SummaryCellStyle.Font = Nothing
        Me.ClCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCliente.ToolTipText = "Código de Cliente"
        Me.ClCliente.Visible = False
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        Me.ClProveedor.AutoFill = True
        Me.ClProveedor.ButtonImage = My.Resources.Resources.Binoculares
        Me.ClProveedor.ColumnTitle = "Código Prv"
        Me.ClProveedor.DataBaseField = "Proveedor"
        Me.ClProveedor.DataTable = Me.TProveedores
        Me.ClProveedor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProveedor.DefaultCellStyle.Font = Nothing
        Me.ClProveedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProveedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProveedor.FillWeight = CType(100, Byte)
        Me.ClProveedor.MaxLenght = 6
        Me.ClProveedor.Name = "ClProveedor"
        Me.ClProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        cFR1.FieldName = "NIF"
        cFR1.RelatedColumn = Me.ClNumero
        cFR2.FieldName = "NombreFiscal"
        cFR2.RelatedColumn = Me.ClApellidos
        cFR6.FieldName = "Pais"
        cFR6.RelatedColumn = Me.ClCdPais
        Me.ClProveedor.RelatedFields.Add(cFR1)
        Me.ClProveedor.RelatedFields.Add(cFR2)
        Me.ClProveedor.RelatedFields.Add(cFR6)
        Me.ClProveedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
        Me.ClProveedor.ShowButton = True
        DgvTextBoxCell22.DataTable = Nothing
        DgvTextBoxCell22.DataValue = ""
        DgvTextBoxCell22.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell22.ShowButton = False
        Me.ClProveedor.SummaryCell = DgvTextBoxCell22
        Me.ClProveedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProveedor.SummaryCellStyle.Font = Nothing
        Me.ClProveedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProveedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProveedor.ToolTipText = "Código de Proveedor"
        Me.ClProveedor.Visible = False
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        Me.ClEjercicioMetalico.ButtonImage = Nothing
        Me.ClEjercicioMetalico.ColumnTitle = "Ejercicio Metalico"
        Me.ClEjercicioMetalico.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClEjercicioMetalico.DataBaseField = "EjercicioMetalico"
        Me.ClEjercicioMetalico.Decimals = CType(0, Byte)
        Me.ClEjercicioMetalico.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClEjercicioMetalico.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEjercicioMetalico.DefaultCellStyle.Font = Nothing
        Me.ClEjercicioMetalico.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEjercicioMetalico.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEjercicioMetalico.FillWeight = CType(100, Byte)
        Me.ClEjercicioMetalico.MaxRangeValue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.ClEjercicioMetalico.MaxValue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.ClEjercicioMetalico.MinRangeValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.ClEjercicioMetalico.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.ClEjercicioMetalico.Name = "ClEjercicioMetalico"
        DgvNumericCell11.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.Decimals = CType(0, Byte)
        DgvNumericCell11.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell11.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell11.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.ShowButton = False
        Me.ClEjercicioMetalico.SummaryCell = DgvNumericCell11
        Me.ClEjercicioMetalico.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClEjercicioMetalico.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEjercicioMetalico.SummaryCellStyle.Font = Nothing
        Me.ClEjercicioMetalico.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEjercicioMetalico.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEjercicioMetalico.ToolTipText = Nothing
        Me.ClImporteMetalico.ButtonImage = Nothing
        Me.ClImporteMetalico.ColumnTitle = "Importe Metalico"
        Me.ClImporteMetalico.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporteMetalico.DataBaseField = "ImporteMetalico"
        Me.ClImporteMetalico.Decimals = CType(2, Byte)
        Me.ClImporteMetalico.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteMetalico.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteMetalico.DefaultCellStyle.Font = Nothing
        Me.ClImporteMetalico.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteMetalico.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteMetalico.FillWeight = CType(100, Byte)
        Me.ClImporteMetalico.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporteMetalico.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporteMetalico.MinRangeValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClImporteMetalico.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClImporteMetalico.Name = "ClImporteMetalico"
        DgvNumericCell22.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.Decimals = CType(0, Byte)
        DgvNumericCell22.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell22.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell22.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.ShowButton = False
        Me.ClImporteMetalico.SummaryCell = DgvNumericCell22
        Me.ClImporteMetalico.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteMetalico.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteMetalico.SummaryCellStyle.Font = Nothing
        Me.ClImporteMetalico.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteMetalico.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteMetalico.ToolTipText = Nothing
        Me.ClImporte.ButtonImage = My.Resources.Resources.Edit
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "ImporteOperaciones"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClImporte.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ShowButton = True
        DgvNumericCell33.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell33.Decimals = CType(0, Byte)
        DgvNumericCell33.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell33.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell33.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell33.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell33.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell33
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Base Imponible de la Operación"
        Me.ClCodigoProvincia.ButtonImage = Nothing
        Me.ClCodigoProvincia.ColumnTitle = "Código Provincia"
        Me.ClCodigoProvincia.DataBaseField = "CodigoProvincia"
        Me.ClCodigoProvincia.DataTable = Nothing
        Me.ClCodigoProvincia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodigoProvincia.DefaultCellStyle.Font = Nothing
        Me.ClCodigoProvincia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodigoProvincia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodigoProvincia.FillWeight = CType(100, Byte)
        Me.ClCodigoProvincia.Name = "ClCodigoProvincia"
        Me.ClCodigoProvincia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCodigoProvincia.RelatedForm = Nothing
        DgvTextBoxCell33.DataTable = Nothing
        DgvTextBoxCell33.DataValue = ""
        DgvTextBoxCell33.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell33.ShowButton = False
        Me.ClCodigoProvincia.SummaryCell = DgvTextBoxCell33
        Me.ClCodigoProvincia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodigoProvincia.SummaryCellStyle.Font = Nothing
        Me.ClCodigoProvincia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodigoProvincia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodigoProvincia.ToolTipText = "Código de Provincia, Coincide con los 2 primeros dígitos del código postal"
        Me.ClCodigoProvincia.Visible = False
        Me.ClOperacionSeguro.ButtonImage = Nothing
        Me.ClOperacionSeguro.ColumnTitle = "Operación Seguro"
        Me.ClOperacionSeguro.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClOperacionSeguro.DataBaseField = "OperacionSeguro"
        Me.ClOperacionSeguro.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClOperacionSeguro.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClOperacionSeguro.DefaultCellStyle.Font = Nothing
        Me.ClOperacionSeguro.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClOperacionSeguro.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClOperacionSeguro.FillWeight = CType(100, Byte)
        Me.ClOperacionSeguro.Name = "ClOperacionSeguro"
        DgvCheckBoxCell11.DataValue = False
        DgvCheckBoxCell11.ShowButton = False
        Me.ClOperacionSeguro.SummaryCell = DgvCheckBoxCell11
        Me.ClOperacionSeguro.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClOperacionSeguro.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClOperacionSeguro.SummaryCellStyle.Font = Nothing
        Me.ClOperacionSeguro.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClOperacionSeguro.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClOperacionSeguro.ToolTipText = "Las Entidades Aseguradoras pondrán una ‘X’ en este campo para   identificar   las" &
    "   operaciones   de   seguros,   debiendo   consignarlas separadamente del resto de" &
    " operaciones."
        Me.ClOperacionSeguro.Visible = False
        Me.ClArrendamientoLocal.ButtonImage = Nothing
        Me.ClArrendamientoLocal.ColumnTitle = "Arrendamiento Local Negocio"
        Me.ClArrendamientoLocal.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClArrendamientoLocal.DataBaseField = "ArrendamientoLocalNegocio"
        Me.ClArrendamientoLocal.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClArrendamientoLocal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArrendamientoLocal.DefaultCellStyle.Font = Nothing
        Me.ClArrendamientoLocal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArrendamientoLocal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArrendamientoLocal.FillWeight = CType(100, Byte)
        Me.ClArrendamientoLocal.Name = "ClArrendamientoLocal"
        DgvCheckBoxCell22.DataValue = False
        DgvCheckBoxCell22.ShowButton = False
        Me.ClArrendamientoLocal.SummaryCell = DgvCheckBoxCell22
        Me.ClArrendamientoLocal.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClArrendamientoLocal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArrendamientoLocal.SummaryCellStyle.Font = Nothing
        Me.ClArrendamientoLocal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArrendamientoLocal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArrendamientoLocal.ToolTipText = resources.GetString("ClArrendamientoLocal.ToolTipText")
        Me.ClArrendamientoLocal.Visible = False
        Me.ClImporteInmueble.ButtonImage = Nothing
        Me.ClImporteInmueble.ColumnTitle = "Importe Inmueble"
        Me.ClImporteInmueble.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporteInmueble.DataBaseField = "ImporteInmueble"
        Me.ClImporteInmueble.Decimals = CType(2, Byte)
        Me.ClImporteInmueble.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteInmueble.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteInmueble.DefaultCellStyle.Font = Nothing
        Me.ClImporteInmueble.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteInmueble.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteInmueble.FillWeight = CType(100, Byte)
        Me.ClImporteInmueble.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClImporteInmueble.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClImporteInmueble.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporteInmueble.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporteInmueble.Name = "ClImporteInmueble"
        DgvNumericCell44.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell44.Decimals = CType(0, Byte)
        DgvNumericCell44.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell44.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell44.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell44.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell44.ShowButton = False
        Me.ClImporteInmueble.SummaryCell = DgvNumericCell44
        Me.ClImporteInmueble.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteInmueble.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteInmueble.SummaryCellStyle.Font = Nothing
        Me.ClImporteInmueble.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteInmueble.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteInmueble.ToolTipText = Nothing
        Me.ClImporteInmueble.Visible = False
        Me.ClImporteOperaciones1T.ButtonImage = Nothing
        Me.ClImporteOperaciones1T.ColumnTitle = "Importe Operaciones 1T"
        Me.ClImporteOperaciones1T.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporteOperaciones1T.DataBaseField = "ImporteOperaciones1T"
        Me.ClImporteOperaciones1T.Decimals = CType(2, Byte)
        Me.ClImporteOperaciones1T.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteOperaciones1T.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteOperaciones1T.DefaultCellStyle.Font = Nothing
        Me.ClImporteOperaciones1T.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteOperaciones1T.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteOperaciones1T.FillWeight = CType(100, Byte)
        Me.ClImporteOperaciones1T.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClImporteOperaciones1T.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClImporteOperaciones1T.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporteOperaciones1T.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporteOperaciones1T.Name = "ClImporteOperaciones1T"
        DgvNumericCell55.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell55.Decimals = CType(0, Byte)
        DgvNumericCell55.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell55.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell55.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell55.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell55.ShowButton = False
        Me.ClImporteOperaciones1T.SummaryCell = DgvNumericCell55
        Me.ClImporteOperaciones1T.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteOperaciones1T.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteOperaciones1T.SummaryCellStyle.Font = Nothing

    End Sub

End Class
End Namespace
