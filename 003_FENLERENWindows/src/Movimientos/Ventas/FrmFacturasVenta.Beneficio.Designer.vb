Namespace Movimientos.Ventas
Partial Public Class FrmFacturasVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Dim DataValue1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DataValue2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DataValue3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim FieldName4 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DataValue5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DataValue6 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DataValue7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Me.Row41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row41.Size = New System.Drawing.Size(498, 44)
        Me.Row41.TabIndex = 0
        Me.LblCosteLinea.AutoSize = True
        Me.LblCosteLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblCosteLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCosteLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCosteLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCosteLinea.Location = New System.Drawing.Point(3, 0)
        Me.LblCosteLinea.Name = "LblCosteLinea"
        Me.LblCosteLinea.Size = New System.Drawing.Size(93, 18)
        Me.LblCosteLinea.TabIndex = 0
        Me.LblCosteLinea.Text = "Coste Linea"
        Me.LblCosteLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtCosteLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.DataBaseField = ""
        Me.TxtCosteLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCosteLinea.Decimals = CType(2, Byte)
        Me.TxtCosteLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCosteLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCosteLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCosteLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCosteLinea.Location = New System.Drawing.Point(3, 21)
        Me.TxtCosteLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCosteLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtCosteLinea.Name = "TxtCosteLinea"
        Me.TxtCosteLinea.ReadOnly = True
        Me.TxtCosteLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.Size = New System.Drawing.Size(93, 20)
        Me.TxtCosteLinea.TabIndex = 1
        Me.TxtCosteLinea.TabStop = False
        Me.TxtCosteLinea.Text = "0,00"
        Me.TxtCosteLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCosteLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.LblNetoLinea.AutoSize = True
        Me.LblNetoLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblNetoLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNetoLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetoLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNetoLinea.Location = New System.Drawing.Point(102, 0)
        Me.LblNetoLinea.Name = "LblNetoLinea"
        Me.LblNetoLinea.Size = New System.Drawing.Size(93, 18)
        Me.LblNetoLinea.TabIndex = 2
        Me.LblNetoLinea.Text = "Neto Linea"
        Me.LblNetoLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblBenefLinea.AutoSize = True
        Me.LblBenefLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblBenefLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBenefLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBenefLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBenefLinea.Location = New System.Drawing.Point(201, 0)
        Me.LblBenefLinea.Name = "LblBenefLinea"
        Me.LblBenefLinea.Size = New System.Drawing.Size(93, 18)
        Me.LblBenefLinea.TabIndex = 4
        Me.LblBenefLinea.Text = "Beneficio"
        Me.LblBenefLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblMargenLineaCoste.AutoSize = True
        Me.LblMargenLineaCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenLineaCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenLineaCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenLineaCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenLineaCoste.Location = New System.Drawing.Point(300, 0)
        Me.LblMargenLineaCoste.Name = "LblMargenLineaCoste"
        Me.LblMargenLineaCoste.Size = New System.Drawing.Size(93, 18)
        Me.LblMargenLineaCoste.TabIndex = 6
        Me.LblMargenLineaCoste.Text = "%Margen Coste"
        Me.LblMargenLineaCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblMargenLineaPvp.AutoSize = True
        Me.LblMargenLineaPvp.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenLineaPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenLineaPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenLineaPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenLineaPvp.Location = New System.Drawing.Point(399, 0)
        Me.LblMargenLineaPvp.Name = "LblMargenLineaPvp"
        Me.LblMargenLineaPvp.Size = New System.Drawing.Size(96, 18)
        Me.LblMargenLineaPvp.TabIndex = 8
        Me.LblMargenLineaPvp.Text = "%Margen Pvp"
        Me.LblMargenLineaPvp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtNetoLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.DataBaseField = ""
        Me.TxtNetoLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtNetoLinea.Decimals = CType(2, Byte)
        Me.TxtNetoLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNetoLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetoLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNetoLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNetoLinea.Location = New System.Drawing.Point(102, 21)
        Me.TxtNetoLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNetoLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtNetoLinea.Name = "TxtNetoLinea"
        Me.TxtNetoLinea.ReadOnly = True
        Me.TxtNetoLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.Size = New System.Drawing.Size(93, 20)
        Me.TxtNetoLinea.TabIndex = 3
        Me.TxtNetoLinea.TabStop = False
        Me.TxtNetoLinea.Text = "0,00"
        Me.TxtNetoLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetoLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBenefLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.DataBaseField = ""
        Me.TxtBenefLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBenefLinea.Decimals = CType(2, Byte)
        Me.TxtBenefLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBenefLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBenefLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBenefLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtBenefLinea.Location = New System.Drawing.Point(201, 21)
        Me.TxtBenefLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBenefLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtBenefLinea.Name = "TxtBenefLinea"
        Me.TxtBenefLinea.ReadOnly = True
        Me.TxtBenefLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.Size = New System.Drawing.Size(93, 20)
        Me.TxtBenefLinea.TabIndex = 5
        Me.TxtBenefLinea.TabStop = False
        Me.TxtBenefLinea.Text = "0,00"
        Me.TxtBenefLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtBenefLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenLineaCoste.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaCoste.DataBaseField = ""
        Me.TxtMargenLineaCoste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenLineaCoste.Decimals = CType(2, Byte)
        Me.TxtMargenLineaCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenLineaCoste.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenLineaCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenLineaCoste.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenLineaCoste.Location = New System.Drawing.Point(300, 21)
        Me.TxtMargenLineaCoste.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaCoste.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaCoste.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenLineaCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenLineaCoste.Name = "TxtMargenLineaCoste"
        Me.TxtMargenLineaCoste.ReadOnly = True
        Me.TxtMargenLineaCoste.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaCoste.Size = New System.Drawing.Size(93, 20)
        Me.TxtMargenLineaCoste.TabIndex = 7
        Me.TxtMargenLineaCoste.TabStop = False
        Me.TxtMargenLineaCoste.Text = "0,00"
        Me.TxtMargenLineaCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenLineaCoste.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenLineaPvp.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaPvp.DataBaseField = ""
        Me.TxtMargenLineaPvp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenLineaPvp.Decimals = CType(2, Byte)
        Me.TxtMargenLineaPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenLineaPvp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenLineaPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenLineaPvp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenLineaPvp.Location = New System.Drawing.Point(399, 21)
        Me.TxtMargenLineaPvp.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaPvp.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaPvp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenLineaPvp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenLineaPvp.Name = "TxtMargenLineaPvp"
        Me.TxtMargenLineaPvp.ReadOnly = True
        Me.TxtMargenLineaPvp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaPvp.Size = New System.Drawing.Size(96, 20)
        Me.TxtMargenLineaPvp.TabIndex = 9
        Me.TxtMargenLineaPvp.TabStop = False
        Me.TxtMargenLineaPvp.Text = "0,00"
        Me.TxtMargenLineaPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenLineaPvp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.Row42.ColumnCount = 5
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.Controls.Add(Me.LblCosteTotal, 0, 0)
        Me.Row42.Controls.Add(Me.TxtCosteTotal, 0, 1)
        Me.Row42.Controls.Add(Me.LblNetoVenta, 1, 0)
        Me.Row42.Controls.Add(Me.LblBenefTotal, 2, 0)
        Me.Row42.Controls.Add(Me.LblMargenCoste, 3, 0)
        Me.Row42.Controls.Add(Me.LblMargenPvp, 4, 0)
        Me.Row42.Controls.Add(Me.TxtNetoVenta, 1, 1)
        Me.Row42.Controls.Add(Me.TxtBenefTotal, 2, 1)
        Me.Row42.Controls.Add(Me.TxtMargenCoste, 3, 1)
        Me.Row42.Controls.Add(Me.TxtMargenPvp, 4, 1)
        Me.Row42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row42.Location = New System.Drawing.Point(3, 44)
        Me.Row42.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row42.Name = "Row42"
        Me.Row42.RowCount = 2
        Me.Row42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row42.Size = New System.Drawing.Size(498, 44)
        Me.Row42.TabIndex = 1
        Me.LblCosteTotal.AutoSize = True
        Me.LblCosteTotal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCosteTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCosteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCosteTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCosteTotal.Location = New System.Drawing.Point(3, 0)
        Me.LblCosteTotal.Name = "LblCosteTotal"
        Me.LblCosteTotal.Size = New System.Drawing.Size(93, 18)
        Me.LblCosteTotal.TabIndex = 0
        Me.LblCosteTotal.Text = "Coste Total"
        Me.LblCosteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtCosteTotal.BackColor = System.Drawing.Color.Empty
        Me.TxtCosteTotal.DataBaseField = "Coste"
        Me.TxtCosteTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCosteTotal.Decimals = CType(2, Byte)
        Me.TxtCosteTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCosteTotal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCosteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCosteTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCosteTotal.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCosteTotal.Location = New System.Drawing.Point(3, 21)
        Me.TxtCosteTotal.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteTotal.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCosteTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtCosteTotal.Name = "TxtCosteTotal"
        Me.TxtCosteTotal.ReadOnly = True
        Me.TxtCosteTotal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCosteTotal.Size = New System.Drawing.Size(93, 20)
        Me.TxtCosteTotal.TabIndex = 1
        Me.TxtCosteTotal.TabStop = False
        Me.TxtCosteTotal.Text = "0,00"
        Me.TxtCosteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCosteTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.LblNetoVenta.AutoSize = True
        Me.LblNetoVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblNetoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNetoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNetoVenta.Location = New System.Drawing.Point(102, 0)
        Me.LblNetoVenta.Name = "LblNetoVenta"
        Me.LblNetoVenta.Size = New System.Drawing.Size(93, 18)
        Me.LblNetoVenta.TabIndex = 2
        Me.LblNetoVenta.Text = "Neto de Venta"
        Me.LblNetoVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblBenefTotal.AutoSize = True
        Me.LblBenefTotal.BackColor = System.Drawing.SystemColors.Control
        Me.LblBenefTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBenefTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBenefTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBenefTotal.Location = New System.Drawing.Point(201, 0)
        Me.LblBenefTotal.Name = "LblBenefTotal"
        Me.LblBenefTotal.Size = New System.Drawing.Size(93, 18)
        Me.LblBenefTotal.TabIndex = 4
        Me.LblBenefTotal.Text = "Beneficio"
        Me.LblBenefTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblMargenCoste.AutoSize = True
        Me.LblMargenCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenCoste.Location = New System.Drawing.Point(300, 0)
        Me.LblMargenCoste.Name = "LblMargenCoste"
        Me.LblMargenCoste.Size = New System.Drawing.Size(93, 18)
        Me.LblMargenCoste.TabIndex = 6
        Me.LblMargenCoste.Text = "%Margen Coste"
        Me.LblMargenCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblMargenPvp.AutoSize = True
        Me.LblMargenPvp.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenPvp.Location = New System.Drawing.Point(399, 0)
        Me.LblMargenPvp.Name = "LblMargenPvp"
        Me.LblMargenPvp.Size = New System.Drawing.Size(96, 18)
        Me.LblMargenPvp.TabIndex = 8
        Me.LblMargenPvp.Text = "%Margen Pvp"
        Me.LblMargenPvp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtNetoVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.DataBaseField = "TotalSinDtos"
        Me.TxtNetoVenta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtNetoVenta.Decimals = CType(2, Byte)
        Me.TxtNetoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNetoVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNetoVenta.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNetoVenta.Location = New System.Drawing.Point(102, 21)
        Me.TxtNetoVenta.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoVenta.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoVenta.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNetoVenta.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtNetoVenta.Name = "TxtNetoVenta"
        Me.TxtNetoVenta.ReadOnly = True
        Me.TxtNetoVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.Size = New System.Drawing.Size(93, 20)
        Me.TxtNetoVenta.TabIndex = 3
        Me.TxtNetoVenta.TabStop = False
        Me.TxtNetoVenta.Text = "0,00"
        Me.TxtNetoVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetoVenta.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBenefTotal.BackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.DataBaseField = "BeneficioBruto"
        Me.TxtBenefTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBenefTotal.Decimals = CType(2, Byte)
        Me.TxtBenefTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBenefTotal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBenefTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBenefTotal.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtBenefTotal.Location = New System.Drawing.Point(201, 21)
        Me.TxtBenefTotal.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefTotal.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBenefTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtBenefTotal.Name = "TxtBenefTotal"
        Me.TxtBenefTotal.ReadOnly = True
        Me.TxtBenefTotal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.Size = New System.Drawing.Size(93, 20)
        Me.TxtBenefTotal.TabIndex = 5
        Me.TxtBenefTotal.TabStop = False
        Me.TxtBenefTotal.Text = "0,00"
        Me.TxtBenefTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtBenefTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenCoste.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.DataBaseField = ""
        Me.TxtMargenCoste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenCoste.Decimals = CType(2, Byte)
        Me.TxtMargenCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenCoste.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenCoste.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenCoste.Location = New System.Drawing.Point(300, 21)
        Me.TxtMargenCoste.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenCoste.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenCoste.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenCoste.Name = "TxtMargenCoste"
        Me.TxtMargenCoste.ReadOnly = True
        Me.TxtMargenCoste.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.Size = New System.Drawing.Size(93, 20)
        Me.TxtMargenCoste.TabIndex = 7
        Me.TxtMargenCoste.TabStop = False
        Me.TxtMargenCoste.Text = "0,00"
        Me.TxtMargenCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenCoste.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenPvp.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.DataBaseField = ""
        Me.TxtMargenPvp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenPvp.Decimals = CType(2, Byte)
        Me.TxtMargenPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenPvp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenPvp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenPvp.Location = New System.Drawing.Point(399, 21)
        Me.TxtMargenPvp.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenPvp.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenPvp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenPvp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenPvp.Name = "TxtMargenPvp"
        Me.TxtMargenPvp.ReadOnly = True
        Me.TxtMargenPvp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.Size = New System.Drawing.Size(96, 20)
        Me.TxtMargenPvp.TabIndex = 9
        Me.TxtMargenPvp.TabStop = False
        Me.TxtMargenPvp.Text = "0,00"
        Me.TxtMargenPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenPvp.Value = New Decimal(New Integer() {0, 0, 0, 131072})

        Me.Row43.ColumnCount = 5
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.Controls.Add(Me.LblRiesgoCliente, 0, 0)
        Me.Row43.Controls.Add(Me.TxtRiesgoCliente, 0, 1)
        Me.Row43.Controls.Add(Me.LblRiesgoAcumulado, 1, 0)
        Me.Row43.Controls.Add(Me.LblRiesgoDisponible, 2, 0)
        Me.Row43.Controls.Add(Me.TxtRiesgoAcumulado, 1, 1)
        Me.Row43.Controls.Add(Me.TxtRiesgoDisponible, 2, 1)
        Me.Row43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row43.Location = New System.Drawing.Point(3, 88)
        Me.Row43.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row43.Name = "Row43"
        Me.Row43.RowCount = 2
        Me.Row43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row43.Size = New System.Drawing.Size(498, 44)
        Me.Row43.TabIndex = 2

        Me.LblRiesgoCliente.AutoSize = True
        Me.LblRiesgoCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblRiesgoCliente.Name = "LblRiesgoCliente"
        Me.LblRiesgoCliente.Size = New System.Drawing.Size(93, 18)
        Me.LblRiesgoCliente.TabIndex = 0
        Me.LblRiesgoCliente.Text = "Riesgo Cliente"
        Me.LblRiesgoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblRiesgoAcumulado.AutoSize = True
        Me.LblRiesgoAcumulado.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoAcumulado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoAcumulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoAcumulado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoAcumulado.Location = New System.Drawing.Point(102, 0)
        Me.LblRiesgoAcumulado.Name = "LblRiesgoAcumulado"
        Me.LblRiesgoAcumulado.Size = New System.Drawing.Size(93, 18)
        Me.LblRiesgoAcumulado.TabIndex = 2
        Me.LblRiesgoAcumulado.Text = "Acumulado"
        Me.LblRiesgoAcumulado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblRiesgoDisponible.AutoSize = True
        Me.LblRiesgoDisponible.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoDisponible.Location = New System.Drawing.Point(201, 0)
        Me.LblRiesgoDisponible.Name = "LblRiesgoDisponible"
        Me.LblRiesgoDisponible.Size = New System.Drawing.Size(93, 18)
        Me.LblRiesgoDisponible.TabIndex = 4
        Me.LblRiesgoDisponible.Text = "Disponible"
        Me.LblRiesgoDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.ClAlbaran)
        Me.DgvArticulos.Columns.Add(Me.ClArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClNombreArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClNombreVariante)
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClUds)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClDto1)
        Me.DgvArticulos.Columns.Add(Me.ClDto2)
        Me.DgvArticulos.Columns.Add(Me.ClDto3)
        Me.DgvArticulos.Columns.Add(Me.ClMrgNeto)
        Me.DgvArticulos.Columns.Add(Me.ClMrgPmp)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClCoste)
        Me.DgvArticulos.Columns.Add(Me.ClIVA)
        Me.DgvArticulos.Columns.Add(Me.ClNeto)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLFactVenta
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(6, 189)
        Me.DgvArticulos.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = True
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1164, 302)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de Artículo del Albarán")
        Me.ClAlbaran.ButtonImage = Nothing
        Me.ClAlbaran.ColumnTitle = "Nº Albarán"
        Me.ClAlbaran.DataBaseField = "Albaran"
        Me.ClAlbaran.DataTable = Nothing
        Me.ClAlbaran.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlbaran.DefaultCellStyle.Font = Nothing
        Me.ClAlbaran.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlbaran.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlbaran.FillWeight = CType(100, Byte)
        Me.ClAlbaran.Name = "ClAlbaran"
        Me.ClAlbaran.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClAlbaran.RelatedForm = Nothing
        DataValue1.DataTable = Nothing
        DataValue1.DataValue = ""
        DataValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataValue1.ShowButton = False
        Me.ClAlbaran.SummaryCell = DataValue1
        Me.ClAlbaran.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlbaran.SummaryCellStyle.Font = Nothing
        Me.ClAlbaran.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlbaran.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlbaran.ToolTipText = Nothing
        Me.ClAlbaran.Width = 90
        Me.ClArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClArticulo.ColumnTitle = "Artículo"
        Me.ClArticulo.DataBaseField = "Articulo"
        Me.ClArticulo.DataTable = Me.TArticulos
        Me.ClArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.Font = Nothing
        Me.ClArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.FillWeight = CType(100, Byte)
        Me.ClArticulo.IsRequired = True
        Me.ClArticulo.MaxLenght = 150
        Me.ClArticulo.MinimumWidth = 80
        Me.ClArticulo.Name = "ClArticulo"
        Me.ClArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        DataValue2.DataTable = Nothing
        DataValue2.DataValue = ""
        DataValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataValue2.ShowButton = False
        Me.ClArticulo.SummaryCell = DataValue2
        Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.ToolTipText = "Código de artículo"
        Me.ClArticulo.Width = 110
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(15, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.SearchKey = "Ventas"
        Me.TArticulos.TableName = "Articulos"
        Me.ClNombreArticulo.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClNombreArticulo.ButtonImage = Nothing
        Me.ClNombreArticulo.ColumnTitle = "Descripción"
        Me.ClNombreArticulo.DataBaseField = "Descripcion"
        Me.ClNombreArticulo.DataTable = Nothing
        Me.ClNombreArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.DefaultCellStyle.Font = Nothing
        Me.ClNombreArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.FillWeight = CType(50, Byte)
        Me.ClNombreArticulo.MaxLenght = 2000
        Me.ClNombreArticulo.MinimumWidth = 170
        Me.ClNombreArticulo.Name = "ClNombreArticulo"
        Me.ClNombreArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreArticulo.ReadOnly = True
        Me.ClNombreArticulo.RelatedForm = Nothing
        DataValue3.DataTable = Nothing
        DataValue3.DataValue = ""
        DataValue3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataValue3.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = DataValue3
        Me.ClNombreArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.Font = Nothing
        Me.ClNombreArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.ToolTipText = "Descripción del artículo"
        Me.ClNombreArticulo.Width = 199
        Me.ClVariante.AutoFill = True
        Me.ClVariante.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = "Variante"
        Me.ClVariante.DataTable = Me.TVariantes
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(100, Byte)
        Me.ClVariante.MaxLenght = 4
        Me.ClVariante.MinimumWidth = 50
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        FieldName4.FieldName = "Nombre"
        FieldName4.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(FieldName4)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DataValue5.DataTable = Nothing
        DataValue5.DataValue = ""
        DataValue5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataValue5.ShowButton = False
        Me.ClVariante.SummaryCell = DataValue5
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "Código de la variante de artículo"
        Me.ClVariante.Width = 70
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad Medida"
        Me.ClUndMedida.ContentType = CType(3, Pribeza.WinForms.DbContentType)
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.IsRequired = True
        Me.ClUndMedida.Name = "ClUndMedida"
        DataValue6.DataValue = ""
        DataValue6.ShowButton = False
        Me.ClUndMedida.SummaryCell = DataValue6
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la venta"
        Me.ClUndMedida.Width = 150
        Me.ClUds.ButtonImage = Nothing
        Me.ClUds.ColumnTitle = "Unidades"
        Me.ClUds.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUds.DataBaseField = "Unidades"
        Me.ClUds.Decimals = CType(3, Byte)
        Me.ClUds.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClUds.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.DefaultCellStyle.Font = Nothing
        Me.ClUds.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.FillWeight = CType(100, Byte)
        Me.ClUds.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUds.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUds.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUds.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClUds.Name = "ClUds"
        Me.ClUds.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClUds.ShowSummaryCell = True
        DataValue7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataValue7.Decimals = CType(0, Byte)
        DataValue7.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DataValue7.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DataValue7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataValue7.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DataValue7.ShowButton = False
        Me.ClUds.SummaryCell = DataValue7
        Me.ClUds.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.Font = Nothing
        Me.ClUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.ToolTipText = "Unidades de venta"
        Me.ClUds.Width = 83
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "Precio Venta"
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(4, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.Font = Nothing
        Me.ClPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.FillWeight = CType(100, Byte)
        Me.ClPrecio.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.Name = "ClPrecio"
        Me.ClPrecio.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText

    End Sub
End Class
End Namespace
