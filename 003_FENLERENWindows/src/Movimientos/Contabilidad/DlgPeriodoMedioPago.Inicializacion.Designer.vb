Namespace Movimientos.Contabilidad
Partial Class DlgPeriodoMedioPago
    Inherits Pribeza.Language.LanguageForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ClReciboPagadoAct_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClDiasPagadoAct_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClImpPagadoAct_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClPagPagadoAct_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClNombrePagAct_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClFechaPagadoAct_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClFacturaPagadoAct_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClFVtoPagadoAct_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClReciboPendAct_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClDiasPendAct_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClImportePendAct_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClPendPendAct_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClNombrePendAct1_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClFechaPendAct_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClFactPendAct_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClFVencPendAct_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClReciboPagadoAnt_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClDiasPagadoAnt_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClImpPagadoAnt_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClPagPagadoAnt_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClNombrePagadoAnt_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClFechaPagadoAnt_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClFactPagadoAnt_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClFVtoPagadoAnt_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClReciboPendAnt_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClDiasPendAnt_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClImpPendAnt_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClPendPendAnt_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClNombrePendAnt_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClFechaPendAnt_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClFacturaPendAnt_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClFVtoPendAnt_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPeriodoMedioPago))
        Me.MainToolStip = New System.Windows.Forms.ToolStrip
        Me.CmdGenerar = New System.Windows.Forms.ToolStripButton
        Me.CmdSalir = New System.Windows.Forms.ToolStripButton
        Me.TCPrincipal = New System.Windows.Forms.TabControl
        Me.TPCalculo = New System.Windows.Forms.TabPage
        Me.MainLayoutCalculo = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.PnFormula3 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.PnFormula2 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.LblA2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.PnFormula1 = New System.Windows.Forms.Panel
        Me.LblEqual1 = New System.Windows.Forms.Label
        Me.LblB1 = New System.Windows.Forms.Label
        Me.LblA1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.LbLPrincipal1 = New System.Windows.Forms.Label
        Me.LblEjerAnt = New System.Windows.Forms.Label
        Me.LblEjerActual = New System.Windows.Forms.Label
        Me.LblPeriodoAnt = New System.Windows.Forms.Label
        Me.LblPeriodoAct = New System.Windows.Forms.Label
        Me.LblRatioAAnt = New System.Windows.Forms.Label
        Me.LblRatioAAct = New System.Windows.Forms.Label
        Me.LblRatioBAnt = New System.Windows.Forms.Label
        Me.LblRatioBAct = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LblPagosRAnt = New System.Windows.Forms.Label
        Me.LblPagosRAct = New System.Windows.Forms.Label
        Me.LblPagosPendAnt = New System.Windows.Forms.Label
        Me.LblPagosPAct = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.LblEjercicio = New System.Windows.Forms.Label
        Me.TxtEjercicio = New System.Windows.Forms.Label
        Me.TPDatosActual = New System.Windows.Forms.TabPage
        Me.MainLayoutDatos = New System.Windows.Forms.TableLayoutPanel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.LblPagadosAct = New System.Windows.Forms.Label
        Me.DgvPagadoAct = New Pribeza.WinForms.DGV
        Me.ClReciboPagadoAct = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClDiasPagadoAct = New Pribeza.WinForms.DGVNumericColumn
        Me.ClImpPagadoAct = New Pribeza.WinForms.DGVNumericColumn
        Me.ClPagPagadoAct = New Pribeza.WinForms.DGVNumericColumn
        Me.ClNombrePagAct = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFechaPagadoAct = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClFacturaPagadoAct = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFVtoPagadoAct = New Pribeza.WinForms.DGVDatePickerColumn
        Me.DgvPendAct = New Pribeza.WinForms.DGV
        Me.ClReciboPendAct = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClDiasPendAct = New Pribeza.WinForms.DGVNumericColumn
        Me.ClImportePendAct = New Pribeza.WinForms.DGVNumericColumn
        Me.ClPendPendAct = New Pribeza.WinForms.DGVNumericColumn
        Me.ClNombrePendAct1 = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFechaPendAct = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClFactPendAct = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFVencPendAct = New Pribeza.WinForms.DGVDatePickerColumn
        Me.LblPendientesActual = New System.Windows.Forms.Label
        Me.TPDatosAnterior = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.DgvPagadoAnt = New Pribeza.WinForms.DGV
        Me.ClReciboPagadoAnt = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClDiasPagadoAnt = New Pribeza.WinForms.DGVNumericColumn
        Me.ClImpPagadoAnt = New Pribeza.WinForms.DGVNumericColumn
        Me.ClPagPagadoAnt = New Pribeza.WinForms.DGVNumericColumn
        Me.ClNombrePagadoAnt = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFechaPagadoAnt = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClFactPagadoAnt = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFVtoPagadoAnt = New Pribeza.WinForms.DGVDatePickerColumn
        Me.LblPagadosAnt = New System.Windows.Forms.Label
        Me.DgvPendAnt = New Pribeza.WinForms.DGV
        Me.ClReciboPendAnt = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClDiasPendAnt = New Pribeza.WinForms.DGVNumericColumn
        Me.ClImpPendAnt = New Pribeza.WinForms.DGVNumericColumn
        Me.ClPendPendAnt = New Pribeza.WinForms.DGVNumericColumn
        Me.ClNombrePendAnt = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFechaPendAnt = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClFacturaPendAnt = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFVtoPendAnt = New Pribeza.WinForms.DGVDatePickerColumn
        Me.LblPendientesAnterior = New System.Windows.Forms.Label
        Me.MainToolStip.SuspendLayout()
        Me.TCPrincipal.SuspendLayout()
        Me.TPCalculo.SuspendLayout()
        Me.MainLayoutCalculo.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.PnFormula3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PnFormula2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnFormula1.SuspendLayout()
        Me.TPDatosActual.SuspendLayout()
        Me.MainLayoutDatos.SuspendLayout()
        CType(Me.DgvPagadoAct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPendAct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPDatosAnterior.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.DgvPagadoAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPendAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainToolStip
        '
        Me.MainToolStip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdGenerar, Me.CmdSalir})
        Me.MainToolStip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStip.Name = "MainToolStip"
        Me.MainToolStip.Size = New System.Drawing.Size(881, 31)
        Me.MainToolStip.TabIndex = 12
        Me.MainToolStip.Text = "ToolStrip1"
        '
        'CmdGenerar
        '
        Me.CmdGenerar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Vincular
        Me.CmdGenerar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdGenerar.Name = "CmdGenerar"
        Me.CmdGenerar.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CmdGenerar.Size = New System.Drawing.Size(210, 28)
        Me.CmdGenerar.Text = "Calcular Periodo Medio de Pago"
        Me.CmdGenerar.ToolTipText = "Calcular Periodo medio de pago a proveedores"
        '
        'CmdSalir
        '
        Me.CmdSalir.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.CmdSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(57, 28)
        Me.CmdSalir.Text = "Salir"
        Me.CmdSalir.ToolTipText = "Salir"
        Me.CmdSalir.Visible = False
        '
        'TCPrincipal
        '
        Me.TCPrincipal.Controls.Add(Me.TPCalculo)
        Me.TCPrincipal.Controls.Add(Me.TPDatosActual)
        Me.TCPrincipal.Controls.Add(Me.TPDatosAnterior)
        Me.TCPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCPrincipal.Location = New System.Drawing.Point(0, 31)
        Me.TCPrincipal.Name = "TCPrincipal"
        Me.TCPrincipal.SelectedIndex = 0
        Me.TCPrincipal.Size = New System.Drawing.Size(881, 582)
        Me.TCPrincipal.TabIndex = 0
        '
        'TPCalculo
        '
        Me.TPCalculo.BackColor = System.Drawing.SystemColors.Control
        Me.TPCalculo.Controls.Add(Me.MainLayoutCalculo)
        Me.TPCalculo.Location = New System.Drawing.Point(4, 22)
        Me.TPCalculo.Name = "TPCalculo"
        Me.TPCalculo.Padding = New System.Windows.Forms.Padding(3)
        Me.TPCalculo.Size = New System.Drawing.Size(873, 556)
        Me.TPCalculo.TabIndex = 0
        Me.TPCalculo.Text = "Cálculo Periodo Medio de Pago"
        '
        'MainLayoutCalculo
        '
        Me.MainLayoutCalculo.ColumnCount = 4
        Me.MainLayoutCalculo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.MainLayoutCalculo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.MainLayoutCalculo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.MainLayoutCalculo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.MainLayoutCalculo.Controls.Add(Me.GroupBox3, 0, 11)
        Me.MainLayoutCalculo.Controls.Add(Me.GroupBox2, 0, 10)
        Me.MainLayoutCalculo.Controls.Add(Me.GroupBox1, 0, 9)
        Me.MainLayoutCalculo.Controls.Add(Me.Label19, 0, 8)
        Me.MainLayoutCalculo.Controls.Add(Me.Label6, 0, 7)
        Me.MainLayoutCalculo.Controls.Add(Me.Label5, 0, 6)
        Me.MainLayoutCalculo.Controls.Add(Me.Label4, 0, 5)
        Me.MainLayoutCalculo.Controls.Add(Me.Label3, 0, 4)
        Me.MainLayoutCalculo.Controls.Add(Me.Label2, 0, 3)
        Me.MainLayoutCalculo.Controls.Add(Me.Label1, 0, 2)
        Me.MainLayoutCalculo.Controls.Add(Me.Label33, 2, 8)
        Me.MainLayoutCalculo.Controls.Add(Me.LbLPrincipal1, 2, 0)
        Me.MainLayoutCalculo.Controls.Add(Me.LblEjerAnt, 3, 1)
        Me.MainLayoutCalculo.Controls.Add(Me.LblEjerActual, 2, 1)
        Me.MainLayoutCalculo.Controls.Add(Me.LblPeriodoAnt, 3, 2)
        Me.MainLayoutCalculo.Controls.Add(Me.LblPeriodoAct, 2, 2)
        Me.MainLayoutCalculo.Controls.Add(Me.LblRatioAAnt, 3, 3)
        Me.MainLayoutCalculo.Controls.Add(Me.LblRatioAAct, 2, 3)
        Me.MainLayoutCalculo.Controls.Add(Me.LblRatioBAnt, 3, 4)
        Me.MainLayoutCalculo.Controls.Add(Me.LblRatioBAct, 2, 4)
        Me.MainLayoutCalculo.Controls.Add(Me.Label8, 3, 5)
        Me.MainLayoutCalculo.Controls.Add(Me.Label7, 2, 5)
        Me.MainLayoutCalculo.Controls.Add(Me.LblPagosRAnt, 3, 6)
        Me.MainLayoutCalculo.Controls.Add(Me.LblPagosRAct, 2, 6)
        Me.MainLayoutCalculo.Controls.Add(Me.LblPagosPendAnt, 3, 7)
        Me.MainLayoutCalculo.Controls.Add(Me.LblPagosPAct, 2, 7)
        Me.MainLayoutCalculo.Controls.Add(Me.Label32, 3, 8)
        Me.MainLayoutCalculo.Controls.Add(Me.LblEjercicio, 0, 0)
        Me.MainLayoutCalculo.Controls.Add(Me.TxtEjercicio, 1, 0)
        Me.MainLayoutCalculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutCalculo.Location = New System.Drawing.Point(3, 3)
        Me.MainLayoutCalculo.Name = "MainLayoutCalculo"
        Me.MainLayoutCalculo.RowCount = 12
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.44482!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.44482!))
        Me.MainLayoutCalculo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.11037!))
        Me.MainLayoutCalculo.Size = New System.Drawing.Size(867, 550)
        Me.MainLayoutCalculo.TabIndex = 49
        '
        'GroupBox3
        '
        Me.MainLayoutCalculo.SetColumnSpan(Me.GroupBox3, 4)
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 425)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(861, 122)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 700.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.PnFormula3, 1, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(855, 103)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'PnFormula3
        '
        Me.PnFormula3.Controls.Add(Me.Label22)
        Me.PnFormula3.Controls.Add(Me.Label20)
        Me.PnFormula3.Controls.Add(Me.Label17)
        Me.PnFormula3.Controls.Add(Me.Label18)
        Me.PnFormula3.Controls.Add(Me.Label30)
        Me.PnFormula3.Controls.Add(Me.Label31)
        Me.PnFormula3.Location = New System.Drawing.Point(80, 14)
        Me.PnFormula3.Name = "PnFormula3"
        Me.PnFormula3.Size = New System.Drawing.Size(653, 74)
        Me.PnFormula3.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(148, 34)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 59
        Me.Label22.Text = "="
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(11, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 13)
        Me.Label20.TabIndex = 57
        Me.Label20.Text = "(b)"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(158, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(442, 15)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "importe total de pagos pendientes"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(169, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(462, 15)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "Sumatorio (nº días de pendientes de pago x importe  operación pendiente de pago)"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(15, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(141, 51)
        Me.Label30.TabIndex = 51
        Me.Label30.Text = "    Ratio de operaciones pendientes de pago"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(148, 30)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(497, 15)
        Me.Label31.TabIndex = 53
        Me.Label31.Text = "______________________________________________________________________"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        Me.MainLayoutCalculo.SetColumnSpan(Me.GroupBox2, 4)
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 297)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(861, 122)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 700.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PnFormula2, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(855, 103)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'PnFormula2
        '
        Me.PnFormula2.Controls.Add(Me.Label21)
        Me.PnFormula2.Controls.Add(Me.LblA2)
        Me.PnFormula2.Controls.Add(Me.Label13)
        Me.PnFormula2.Controls.Add(Me.Label14)
        Me.PnFormula2.Controls.Add(Me.Label15)
        Me.PnFormula2.Controls.Add(Me.Label16)
        Me.PnFormula2.Location = New System.Drawing.Point(80, 14)
        Me.PnFormula2.Name = "PnFormula2"
        Me.PnFormula2.Size = New System.Drawing.Size(653, 74)
        Me.PnFormula2.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(151, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "="
        '
        'LblA2
        '
        Me.LblA2.AutoSize = True
        Me.LblA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblA2.ForeColor = System.Drawing.Color.Green
        Me.LblA2.Location = New System.Drawing.Point(12, 23)
        Me.LblA2.Name = "LblA2"
        Me.LblA2.Size = New System.Drawing.Size(22, 13)
        Me.LblA2.TabIndex = 56
        Me.LblA2.Text = "(a)"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(148, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(442, 15)
        Me.Label13.TabIndex = 54
        Me.Label13.Text = "importe total de pagos realizados "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(199, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(347, 15)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Sumatorio (nº días de pago x importe de la operación pagada)"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(17, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(141, 33)
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "    Ratio de operaciones pagadas"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(168, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(441, 15)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "______________________________________________________________"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.MainLayoutCalculo.SetColumnSpan(Me.GroupBox1, 4)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 169)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(861, 122)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 700.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PnFormula1, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(855, 103)
        Me.TableLayoutPanel1.TabIndex = 52
        '
        'PnFormula1
        '
        Me.PnFormula1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PnFormula1.Controls.Add(Me.LblEqual1)
        Me.PnFormula1.Controls.Add(Me.LblB1)
        Me.PnFormula1.Controls.Add(Me.LblA1)
        Me.PnFormula1.Controls.Add(Me.Label9)
        Me.PnFormula1.Controls.Add(Me.Label10)
        Me.PnFormula1.Controls.Add(Me.Label11)
        Me.PnFormula1.Controls.Add(Me.Label12)
        Me.PnFormula1.Location = New System.Drawing.Point(80, 14)
        Me.PnFormula1.Name = "PnFormula1"
        Me.PnFormula1.Size = New System.Drawing.Size(694, 74)
        Me.PnFormula1.TabIndex = 51
        '
        'LblEqual1
        '
        Me.LblEqual1.AutoSize = True
        Me.LblEqual1.Location = New System.Drawing.Point(151, 34)
        Me.LblEqual1.Name = "LblEqual1"
        Me.LblEqual1.Size = New System.Drawing.Size(13, 13)
        Me.LblEqual1.TabIndex = 57
        Me.LblEqual1.Text = "="
        '
        'LblB1
        '
        Me.LblB1.AutoSize = True
        Me.LblB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblB1.ForeColor = System.Drawing.Color.Red
        Me.LblB1.Location = New System.Drawing.Point(391, 25)
        Me.LblB1.Name = "LblB1"
        Me.LblB1.Size = New System.Drawing.Size(22, 13)
        Me.LblB1.TabIndex = 56
        Me.LblB1.Text = "(b)"
        '
        'LblA1
        '
        Me.LblA1.AutoSize = True
        Me.LblA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblA1.ForeColor = System.Drawing.Color.Green
        Me.LblA1.Location = New System.Drawing.Point(170, 25)
        Me.LblA1.Name = "LblA1"
        Me.LblA1.Size = New System.Drawing.Size(22, 13)
        Me.LblA1.TabIndex = 55
        Me.LblA1.Text = "(a)"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(148, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(442, 15)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "Importe total de pagos realizados +Imoprte total de pagos pendientes"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(167, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(436, 15)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "        Importe total de pagos realizados  +        importe total de pagos pend" & _
            "ientes"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(13, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(141, 33)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Periodo medio de pago a proveedores "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(168, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(441, 15)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "______________________________________________________________"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainLayoutCalculo.SetColumnSpan(Me.Label19, 2)
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.Location = New System.Drawing.Point(3, 161)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(231, 5)
        Me.Label19.TabIndex = 34
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainLayoutCalculo.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(3, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(231, 22)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Total Pagos Pendientes"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainLayoutCalculo.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(3, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(231, 22)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Total Pagos Realizados"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainLayoutCalculo.SetColumnSpan(Me.Label4, 2)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Location = New System.Drawing.Point(3, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(231, 5)
        Me.Label4.TabIndex = 17
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainLayoutCalculo.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Location = New System.Drawing.Point(3, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(231, 22)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Ratio de Operaciones Pendientes de Pago"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainLayoutCalculo.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Location = New System.Drawing.Point(3, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(231, 22)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Ratio de Operaciones Pagadas"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainLayoutCalculo.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(3, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(231, 22)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Periodo Medio de Pago a Proveedores"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.Location = New System.Drawing.Point(240, 161)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(308, 5)
        Me.Label33.TabIndex = 50
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLPrincipal1
        '
        Me.LbLPrincipal1.BackColor = System.Drawing.Color.Silver
        Me.LbLPrincipal1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MainLayoutCalculo.SetColumnSpan(Me.LbLPrincipal1, 2)
        Me.LbLPrincipal1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbLPrincipal1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LbLPrincipal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLPrincipal1.ForeColor = System.Drawing.Color.DarkBlue
        Me.LbLPrincipal1.Location = New System.Drawing.Point(240, 0)
        Me.LbLPrincipal1.Name = "LbLPrincipal1"
        Me.LbLPrincipal1.Size = New System.Drawing.Size(624, 24)
        Me.LbLPrincipal1.TabIndex = 8
        Me.LbLPrincipal1.Text = "PERIODO MEDIO DE PAGO A PROVEEDORES"
        Me.LbLPrincipal1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEjerAnt
        '
        Me.LblEjerAnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblEjerAnt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblEjerAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjerAnt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblEjerAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjerAnt.Location = New System.Drawing.Point(554, 24)
        Me.LblEjerAnt.Name = "LblEjerAnt"
        Me.LblEjerAnt.Size = New System.Drawing.Size(310, 22)
        Me.LblEjerAnt.TabIndex = 10
        Me.LblEjerAnt.Text = "Ejercicio"
        Me.LblEjerAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEjerActual
        '
        Me.LblEjerActual.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblEjerActual.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblEjerActual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjerActual.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblEjerActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjerActual.Location = New System.Drawing.Point(240, 24)
        Me.LblEjerActual.Name = "LblEjerActual"
        Me.LblEjerActual.Size = New System.Drawing.Size(308, 22)
        Me.LblEjerActual.TabIndex = 9
        Me.LblEjerActual.Text = "Ejercicio"
        Me.LblEjerActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodoAnt
        '
        Me.LblPeriodoAnt.BackColor = System.Drawing.Color.White
        Me.LblPeriodoAnt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPeriodoAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeriodoAnt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblPeriodoAnt.Location = New System.Drawing.Point(554, 46)
        Me.LblPeriodoAnt.Name = "LblPeriodoAnt"
        Me.LblPeriodoAnt.Size = New System.Drawing.Size(310, 22)
        Me.LblPeriodoAnt.TabIndex = 27
        Me.LblPeriodoAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodoAct
        '
        Me.LblPeriodoAct.BackColor = System.Drawing.Color.White
        Me.LblPeriodoAct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPeriodoAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeriodoAct.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblPeriodoAct.Location = New System.Drawing.Point(240, 46)
        Me.LblPeriodoAct.Name = "LblPeriodoAct"
        Me.LblPeriodoAct.Size = New System.Drawing.Size(308, 22)
        Me.LblPeriodoAct.TabIndex = 24
        Me.LblPeriodoAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRatioAAnt
        '
        Me.LblRatioAAnt.BackColor = System.Drawing.Color.White
        Me.LblRatioAAnt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRatioAAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRatioAAnt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblRatioAAnt.Location = New System.Drawing.Point(554, 68)
        Me.LblRatioAAnt.Name = "LblRatioAAnt"
        Me.LblRatioAAnt.Size = New System.Drawing.Size(310, 22)
        Me.LblRatioAAnt.TabIndex = 28
        Me.LblRatioAAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRatioAAct
        '
        Me.LblRatioAAct.BackColor = System.Drawing.Color.White
        Me.LblRatioAAct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRatioAAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRatioAAct.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblRatioAAct.Location = New System.Drawing.Point(240, 68)
        Me.LblRatioAAct.Name = "LblRatioAAct"
        Me.LblRatioAAct.Size = New System.Drawing.Size(308, 22)
        Me.LblRatioAAct.TabIndex = 25
        Me.LblRatioAAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRatioBAnt
        '
        Me.LblRatioBAnt.BackColor = System.Drawing.Color.White
        Me.LblRatioBAnt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRatioBAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRatioBAnt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblRatioBAnt.Location = New System.Drawing.Point(554, 90)
        Me.LblRatioBAnt.Name = "LblRatioBAnt"
        Me.LblRatioBAnt.Size = New System.Drawing.Size(310, 22)
        Me.LblRatioBAnt.TabIndex = 29
        Me.LblRatioBAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRatioBAct
        '
        Me.LblRatioBAct.BackColor = System.Drawing.Color.White
        Me.LblRatioBAct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRatioBAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRatioBAct.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblRatioBAct.Location = New System.Drawing.Point(240, 90)
        Me.LblRatioBAct.Name = "LblRatioBAct"
        Me.LblRatioBAct.Size = New System.Drawing.Size(308, 22)
        Me.LblRatioBAct.TabIndex = 26
        Me.LblRatioBAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label8.Location = New System.Drawing.Point(554, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(310, 5)
        Me.Label8.TabIndex = 23
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Location = New System.Drawing.Point(240, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(308, 5)
        Me.Label7.TabIndex = 22
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPagosRAnt
        '
        Me.LblPagosRAnt.BackColor = System.Drawing.Color.White
        Me.LblPagosRAnt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPagosRAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagosRAnt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblPagosRAnt.Location = New System.Drawing.Point(554, 117)
        Me.LblPagosRAnt.Name = "LblPagosRAnt"
        Me.LblPagosRAnt.Size = New System.Drawing.Size(310, 22)
        Me.LblPagosRAnt.TabIndex = 32
        Me.LblPagosRAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPagosRAct
        '
        Me.LblPagosRAct.BackColor = System.Drawing.Color.White
        Me.LblPagosRAct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPagosRAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagosRAct.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblPagosRAct.Location = New System.Drawing.Point(240, 117)
        Me.LblPagosRAct.Name = "LblPagosRAct"
        Me.LblPagosRAct.Size = New System.Drawing.Size(308, 22)
        Me.LblPagosRAct.TabIndex = 30
        Me.LblPagosRAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPagosPendAnt
        '
        Me.LblPagosPendAnt.BackColor = System.Drawing.Color.White
        Me.LblPagosPendAnt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPagosPendAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagosPendAnt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblPagosPendAnt.Location = New System.Drawing.Point(554, 139)
        Me.LblPagosPendAnt.Name = "LblPagosPendAnt"
        Me.LblPagosPendAnt.Size = New System.Drawing.Size(310, 22)
        Me.LblPagosPendAnt.TabIndex = 33
        Me.LblPagosPendAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPagosPAct
        '
        Me.LblPagosPAct.BackColor = System.Drawing.Color.White
        Me.LblPagosPAct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblPagosPAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagosPAct.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblPagosPAct.Location = New System.Drawing.Point(240, 139)
        Me.LblPagosPAct.Name = "LblPagosPAct"
        Me.LblPagosPAct.Size = New System.Drawing.Size(308, 22)
        Me.LblPagosPAct.TabIndex = 31
        Me.LblPagosPAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label32.Location = New System.Drawing.Point(554, 161)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(310, 5)
        Me.Label32.TabIndex = 49
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.Color.Black
        Me.LblEjercicio.Location = New System.Drawing.Point(3, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(74, 24)
        Me.LblEjercicio.TabIndex = 51
        Me.LblEjercicio.Text = "Ejercicio:"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.AutoSize = True
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.Location = New System.Drawing.Point(83, 0)
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.Size = New System.Drawing.Size(151, 24)
        Me.TxtEjercicio.TabIndex = 52
        Me.TxtEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPDatosActual
        '
        Me.TPDatosActual.BackColor = System.Drawing.SystemColors.Control
        Me.TPDatosActual.Controls.Add(Me.MainLayoutDatos)
        Me.TPDatosActual.Location = New System.Drawing.Point(4, 22)
        Me.TPDatosActual.Name = "TPDatosActual"
        Me.TPDatosActual.Padding = New System.Windows.Forms.Padding(3)
        Me.TPDatosActual.Size = New System.Drawing.Size(873, 556)
        Me.TPDatosActual.TabIndex = 1
        Me.TPDatosActual.Text = "Datos Pago Actual"
        '
        'MainLayoutDatos
        '
        Me.MainLayoutDatos.ColumnCount = 2
        Me.MainLayoutDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayoutDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayoutDatos.Controls.Add(Me.Label24, 0, 2)
        Me.MainLayoutDatos.Controls.Add(Me.Label23, 0, 0)
        Me.MainLayoutDatos.Controls.Add(Me.LblPagadosAct, 1, 0)
        Me.MainLayoutDatos.Controls.Add(Me.DgvPagadoAct, 1, 1)
        Me.MainLayoutDatos.Controls.Add(Me.DgvPendAct, 1, 3)
        Me.MainLayoutDatos.Controls.Add(Me.LblPendientesActual, 1, 2)
        Me.MainLayoutDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutDatos.Location = New System.Drawing.Point(3, 3)
        Me.MainLayoutDatos.Name = "MainLayoutDatos"
        Me.MainLayoutDatos.RowCount = 4
        Me.MainLayoutDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayoutDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayoutDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayoutDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayoutDatos.Size = New System.Drawing.Size(867, 550)
        Me.MainLayoutDatos.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(3, 275)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 20)
        Me.Label24.TabIndex = 57
        Me.Label24.Text = "(b)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 20)
        Me.Label23.TabIndex = 56
        Me.Label23.Text = "(a)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPagadosAct
        '
        Me.LblPagadosAct.AutoSize = True
        Me.LblPagadosAct.BackColor = System.Drawing.Color.LightGray
        Me.LblPagadosAct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPagadosAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagadosAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagadosAct.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblPagadosAct.Location = New System.Drawing.Point(33, 0)
        Me.LblPagadosAct.Name = "LblPagadosAct"
        Me.LblPagadosAct.Size = New System.Drawing.Size(831, 20)
        Me.LblPagadosAct.TabIndex = 9
        Me.LblPagadosAct.Text = "PAGADOS EJERCICIO ACTUAL"
        Me.LblPagadosAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvPagadoAct
        '
        Me.DgvPagadoAct.AllowUserToAddRows = False
        Me.DgvPagadoAct.AllowUserToDeleteRows = False
        Me.DgvPagadoAct.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvPagadoAct.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvPagadoAct.Columns.Add(Me.ClReciboPagadoAct)
        Me.DgvPagadoAct.Columns.Add(Me.ClDiasPagadoAct)
        Me.DgvPagadoAct.Columns.Add(Me.ClImpPagadoAct)
        Me.DgvPagadoAct.Columns.Add(Me.ClPagPagadoAct)
        Me.DgvPagadoAct.Columns.Add(Me.ClNombrePagAct)
        Me.DgvPagadoAct.Columns.Add(Me.ClFechaPagadoAct)
        Me.DgvPagadoAct.Columns.Add(Me.ClFacturaPagadoAct)
        Me.DgvPagadoAct.Columns.Add(Me.ClFVtoPagadoAct)
        Me.DgvPagadoAct.DataTable = Nothing
        Me.DgvPagadoAct.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPagadoAct.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPagadoAct.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPagadoAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPagadoAct.EditorValue = Nothing
        Me.DgvPagadoAct.Location = New System.Drawing.Point(33, 23)
        Me.DgvPagadoAct.MarkFormAsModified = True
        Me.DgvPagadoAct.Name = "DgvPagadoAct"
        Me.DgvPagadoAct.ReadOnly = True
        Me.DgvPagadoAct.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.RowsDefaultCellStyle.Font = Nothing
        Me.DgvPagadoAct.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.RowsEditingCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.RowsEditingCellStyle.Font = Nothing
        Me.DgvPagadoAct.RowsEditingCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.Size = New System.Drawing.Size(831, 249)
        Me.DgvPagadoAct.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvPagadoAct.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPagadoAct.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvPagadoAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAct.TabIndex = 5
        '
        'ClReciboPagadoAct
        '
        Me.ClReciboPagadoAct.ButtonImage = Nothing
        Me.ClReciboPagadoAct.ColumnTitle = "Nº Recibo"
        Me.ClReciboPagadoAct.DataBaseField = Nothing
        Me.ClReciboPagadoAct.DataTable = Nothing
        Me.ClReciboPagadoAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAct.DefaultCellStyle.Font = Nothing
        Me.ClReciboPagadoAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAct.FillWeight = CType(100, Byte)
        Me.ClReciboPagadoAct.Name = "ClReciboPagadoAct"
        Me.ClReciboPagadoAct.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClReciboPagadoAct.RelatedForm = Nothing
        ClReciboPagadoAct_SummaryCell.DataTable = Nothing
        ClReciboPagadoAct_SummaryCell.DataValue = ""
        ClReciboPagadoAct_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClReciboPagadoAct_SummaryCell.ShowButton = False
        Me.ClReciboPagadoAct.SummaryCell = ClReciboPagadoAct_SummaryCell
        Me.ClReciboPagadoAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAct.SummaryCellStyle.Font = Nothing
        Me.ClReciboPagadoAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAct.ToolTipText = Nothing
        Me.ClReciboPagadoAct.Width = 80
        '
        'ClDiasPagadoAct
        '
        Me.ClDiasPagadoAct.ButtonImage = Nothing
        Me.ClDiasPagadoAct.ColumnTitle = "Días"
        Me.ClDiasPagadoAct.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDiasPagadoAct.DataBaseField = Nothing
        Me.ClDiasPagadoAct.Decimals = CType(0, Byte)
        Me.ClDiasPagadoAct.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiasPagadoAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAct.DefaultCellStyle.Font = Nothing
        Me.ClDiasPagadoAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAct.FillWeight = CType(100, Byte)
        Me.ClDiasPagadoAct.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDiasPagadoAct.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDiasPagadoAct.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiasPagadoAct.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiasPagadoAct.Name = "ClDiasPagadoAct"
        ClDiasPagadoAct_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPagadoAct_SummaryCell.Decimals = CType(0, Byte)
        ClDiasPagadoAct_SummaryCell.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClDiasPagadoAct_SummaryCell.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClDiasPagadoAct_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPagadoAct_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPagadoAct_SummaryCell.ShowButton = False
        Me.ClDiasPagadoAct.SummaryCell = ClDiasPagadoAct_SummaryCell
        Me.ClDiasPagadoAct.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiasPagadoAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAct.SummaryCellStyle.Font = Nothing
        Me.ClDiasPagadoAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAct.ToolTipText = Nothing
        Me.ClDiasPagadoAct.Width = 40
        '
        'ClImpPagadoAct
        '
        Me.ClImpPagadoAct.ButtonImage = Nothing
        Me.ClImpPagadoAct.ColumnTitle = "Importe"
        Me.ClImpPagadoAct.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpPagadoAct.DataBaseField = Nothing
        Me.ClImpPagadoAct.Decimals = CType(2, Byte)
        Me.ClImpPagadoAct.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpPagadoAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAct.DefaultCellStyle.Font = Nothing
        Me.ClImpPagadoAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAct.FillWeight = CType(100, Byte)
        Me.ClImpPagadoAct.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImpPagadoAct.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImpPagadoAct.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpPagadoAct.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpPagadoAct.Name = "ClImpPagadoAct"
        Me.ClImpPagadoAct.ShowSummaryCell = True
        ClImpPagadoAct_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPagadoAct_SummaryCell.Decimals = CType(2, Byte)
        ClImpPagadoAct_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClImpPagadoAct_SummaryCell.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClImpPagadoAct_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPagadoAct_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPagadoAct_SummaryCell.ShowButton = False
        Me.ClImpPagadoAct.SummaryCell = ClImpPagadoAct_SummaryCell
        Me.ClImpPagadoAct.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpPagadoAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAct.SummaryCellStyle.Font = Nothing
        Me.ClImpPagadoAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAct.ToolTipText = Nothing
        Me.ClImpPagadoAct.Width = 80
        '
        'ClPagPagadoAct
        '
        Me.ClPagPagadoAct.ButtonImage = Nothing
        Me.ClPagPagadoAct.ColumnTitle = "Imp. Pagado "
        Me.ClPagPagadoAct.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPagPagadoAct.DataBaseField = Nothing
        Me.ClPagPagadoAct.Decimals = CType(2, Byte)
        Me.ClPagPagadoAct.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPagPagadoAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAct.DefaultCellStyle.Font = Nothing
        Me.ClPagPagadoAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAct.FillWeight = CType(100, Byte)
        Me.ClPagPagadoAct.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClPagPagadoAct.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClPagPagadoAct.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPagPagadoAct.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPagPagadoAct.Name = "ClPagPagadoAct"
        Me.ClPagPagadoAct.ShowSummaryCell = True
        ClPagPagadoAct_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPagPagadoAct_SummaryCell.Decimals = CType(2, Byte)
        ClPagPagadoAct_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClPagPagadoAct_SummaryCell.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClPagPagadoAct_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPagPagadoAct_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPagPagadoAct_SummaryCell.ShowButton = False
        Me.ClPagPagadoAct.SummaryCell = ClPagPagadoAct_SummaryCell
        Me.ClPagPagadoAct.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPagPagadoAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAct.SummaryCellStyle.Font = Nothing
        Me.ClPagPagadoAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAct.ToolTipText = Nothing
        Me.ClPagPagadoAct.Width = 80
        '
        'ClNombrePagAct
        '
        Me.ClNombrePagAct.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.IncreaseColumn
        Me.ClNombrePagAct.ButtonImage = Nothing
        Me.ClNombrePagAct.ColumnTitle = "Nombre"
        Me.ClNombrePagAct.DataBaseField = Nothing
        Me.ClNombrePagAct.DataTable = Nothing
        Me.ClNombrePagAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombrePagAct.DefaultCellStyle.Font = Nothing
        Me.ClNombrePagAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombrePagAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombrePagAct.FillWeight = CType(100, Byte)
        Me.ClNombrePagAct.Name = "ClNombrePagAct"
        Me.ClNombrePagAct.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombrePagAct.RelatedForm = Nothing
        ClNombrePagAct_SummaryCell.DataTable = Nothing
        ClNombrePagAct_SummaryCell.DataValue = ""
        ClNombrePagAct_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClNombrePagAct_SummaryCell.ShowButton = False
        Me.ClNombrePagAct.SummaryCell = ClNombrePagAct_SummaryCell
        Me.ClNombrePagAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombrePagAct.SummaryCellStyle.Font = Nothing
        Me.ClNombrePagAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombrePagAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombrePagAct.ToolTipText = Nothing
        Me.ClNombrePagAct.Width = 309
        '
        'ClFechaPagadoAct
        '
        Me.ClFechaPagadoAct.ButtonImage = Nothing
        Me.ClFechaPagadoAct.ColumnTitle = "F. Factura"
        Me.ClFechaPagadoAct.DataBaseField = Nothing
        Me.ClFechaPagadoAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAct.DefaultCellStyle.Font = Nothing
        Me.ClFechaPagadoAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAct.FillWeight = CType(100, Byte)
        Me.ClFechaPagadoAct.Name = "ClFechaPagadoAct"
        ClFechaPagadoAct_SummaryCell.DataValue = Nothing
        ClFechaPagadoAct_SummaryCell.ShowButton = False
        Me.ClFechaPagadoAct.SummaryCell = ClFechaPagadoAct_SummaryCell
        Me.ClFechaPagadoAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAct.SummaryCellStyle.Font = Nothing
        Me.ClFechaPagadoAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAct.ToolTipText = Nothing
        Me.ClFechaPagadoAct.Width = 80
        '
        'ClFacturaPagadoAct
        '
        Me.ClFacturaPagadoAct.ButtonImage = Nothing
        Me.ClFacturaPagadoAct.ColumnTitle = "Factura"
        Me.ClFacturaPagadoAct.DataBaseField = Nothing
        Me.ClFacturaPagadoAct.DataTable = Nothing
        Me.ClFacturaPagadoAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFacturaPagadoAct.DefaultCellStyle.Font = Nothing
        Me.ClFacturaPagadoAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFacturaPagadoAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFacturaPagadoAct.FillWeight = CType(100, Byte)
        Me.ClFacturaPagadoAct.Name = "ClFacturaPagadoAct"
        Me.ClFacturaPagadoAct.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFacturaPagadoAct.RelatedForm = Nothing
        ClFacturaPagadoAct_SummaryCell.DataTable = Nothing
        ClFacturaPagadoAct_SummaryCell.DataValue = ""
        ClFacturaPagadoAct_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClFacturaPagadoAct_SummaryCell.ShowButton = False
        Me.ClFacturaPagadoAct.SummaryCell = ClFacturaPagadoAct_SummaryCell
        Me.ClFacturaPagadoAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFacturaPagadoAct.SummaryCellStyle.Font = Nothing
        Me.ClFacturaPagadoAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFacturaPagadoAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFacturaPagadoAct.ToolTipText = Nothing
        Me.ClFacturaPagadoAct.Width = 80
        '
        'ClFVtoPagadoAct
        '
        Me.ClFVtoPagadoAct.ButtonImage = Nothing
        Me.ClFVtoPagadoAct.ColumnTitle = "F. Vto."
        Me.ClFVtoPagadoAct.DataBaseField = Nothing
        Me.ClFVtoPagadoAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAct.DefaultCellStyle.Font = Nothing
        Me.ClFVtoPagadoAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAct.FillWeight = CType(100, Byte)
        Me.ClFVtoPagadoAct.Name = "ClFVtoPagadoAct"
        ClFVtoPagadoAct_SummaryCell.DataValue = Nothing
        ClFVtoPagadoAct_SummaryCell.ShowButton = False
        Me.ClFVtoPagadoAct.SummaryCell = ClFVtoPagadoAct_SummaryCell
        Me.ClFVtoPagadoAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAct.SummaryCellStyle.Font = Nothing
        Me.ClFVtoPagadoAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAct.ToolTipText = Nothing
        Me.ClFVtoPagadoAct.Width = 80
        '
        'DgvPendAct
        '
        Me.DgvPendAct.AllowUserToAddRows = False
        Me.DgvPendAct.AllowUserToDeleteRows = False
        Me.DgvPendAct.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPendAct.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvPendAct.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPendAct.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvPendAct.Columns.Add(Me.ClReciboPendAct)
        Me.DgvPendAct.Columns.Add(Me.ClDiasPendAct)
        Me.DgvPendAct.Columns.Add(Me.ClImportePendAct)
        Me.DgvPendAct.Columns.Add(Me.ClPendPendAct)
        Me.DgvPendAct.Columns.Add(Me.ClNombrePendAct1)
        Me.DgvPendAct.Columns.Add(Me.ClFechaPendAct)
        Me.DgvPendAct.Columns.Add(Me.ClFactPendAct)
        Me.DgvPendAct.Columns.Add(Me.ClFVencPendAct)
        Me.DgvPendAct.DataTable = Nothing
        Me.DgvPendAct.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPendAct.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPendAct.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPendAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPendAct.EditorValue = Nothing
        Me.DgvPendAct.Location = New System.Drawing.Point(33, 298)
        Me.DgvPendAct.MarkFormAsModified = True
        Me.DgvPendAct.Name = "DgvPendAct"
        Me.DgvPendAct.ReadOnly = True
        Me.DgvPendAct.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPendAct.RowsDefaultCellStyle.Font = Nothing
        Me.DgvPendAct.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPendAct.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAct.RowsEditingCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPendAct.RowsEditingCellStyle.Font = Nothing
        Me.DgvPendAct.RowsEditingCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPendAct.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAct.Size = New System.Drawing.Size(831, 249)
        Me.DgvPendAct.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvPendAct.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPendAct.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvPendAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAct.TabIndex = 4
        '
        'ClReciboPendAct
        '
        Me.ClReciboPendAct.ButtonImage = Nothing
        Me.ClReciboPendAct.ColumnTitle = "Nº Recibo"
        Me.ClReciboPendAct.DataBaseField = Nothing
        Me.ClReciboPendAct.DataTable = Nothing
        Me.ClReciboPendAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReciboPendAct.DefaultCellStyle.Font = Nothing
        Me.ClReciboPendAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReciboPendAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReciboPendAct.FillWeight = CType(100, Byte)
        Me.ClReciboPendAct.Name = "ClReciboPendAct"
        Me.ClReciboPendAct.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClReciboPendAct.RelatedForm = Nothing
        ClReciboPendAct_SummaryCell.DataTable = Nothing
        ClReciboPendAct_SummaryCell.DataValue = ""
        ClReciboPendAct_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClReciboPendAct_SummaryCell.ShowButton = False
        Me.ClReciboPendAct.SummaryCell = ClReciboPendAct_SummaryCell
        Me.ClReciboPendAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReciboPendAct.SummaryCellStyle.Font = Nothing
        Me.ClReciboPendAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReciboPendAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReciboPendAct.ToolTipText = Nothing
        Me.ClReciboPendAct.Width = 80
        '
        'ClDiasPendAct
        '
        Me.ClDiasPendAct.ButtonImage = Nothing
        Me.ClDiasPendAct.ColumnTitle = "Días"
        Me.ClDiasPendAct.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDiasPendAct.DataBaseField = Nothing
        Me.ClDiasPendAct.Decimals = CType(0, Byte)
        Me.ClDiasPendAct.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiasPendAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiasPendAct.DefaultCellStyle.Font = Nothing
        Me.ClDiasPendAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiasPendAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiasPendAct.FillWeight = CType(100, Byte)
        Me.ClDiasPendAct.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDiasPendAct.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDiasPendAct.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiasPendAct.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiasPendAct.Name = "ClDiasPendAct"
        ClDiasPendAct_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPendAct_SummaryCell.Decimals = CType(0, Byte)
        ClDiasPendAct_SummaryCell.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClDiasPendAct_SummaryCell.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClDiasPendAct_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPendAct_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPendAct_SummaryCell.ShowButton = False
        Me.ClDiasPendAct.SummaryCell = ClDiasPendAct_SummaryCell
        Me.ClDiasPendAct.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiasPendAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiasPendAct.SummaryCellStyle.Font = Nothing
        Me.ClDiasPendAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiasPendAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiasPendAct.ToolTipText = Nothing
        Me.ClDiasPendAct.Width = 40
        '
        'ClImportePendAct
        '
        Me.ClImportePendAct.ButtonImage = Nothing
        Me.ClImportePendAct.ColumnTitle = "Importe"
        Me.ClImportePendAct.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImportePendAct.DataBaseField = Nothing
        Me.ClImportePendAct.Decimals = CType(2, Byte)
        Me.ClImportePendAct.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImportePendAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImportePendAct.DefaultCellStyle.Font = Nothing
        Me.ClImportePendAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImportePendAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImportePendAct.FillWeight = CType(100, Byte)
        Me.ClImportePendAct.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImportePendAct.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImportePendAct.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImportePendAct.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImportePendAct.Name = "ClImportePendAct"
        Me.ClImportePendAct.ShowSummaryCell = True
        ClImportePendAct_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImportePendAct_SummaryCell.Decimals = CType(2, Byte)
        ClImportePendAct_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClImportePendAct_SummaryCell.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClImportePendAct_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImportePendAct_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImportePendAct_SummaryCell.ShowButton = False
        Me.ClImportePendAct.SummaryCell = ClImportePendAct_SummaryCell
        Me.ClImportePendAct.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImportePendAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImportePendAct.SummaryCellStyle.Font = Nothing
        Me.ClImportePendAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImportePendAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImportePendAct.ToolTipText = Nothing
        Me.ClImportePendAct.Width = 80
        '
        'ClPendPendAct
        '
        Me.ClPendPendAct.ButtonImage = Nothing
        Me.ClPendPendAct.ColumnTitle = "Imp. Pendiente"
        Me.ClPendPendAct.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPendPendAct.DataBaseField = Nothing
        Me.ClPendPendAct.Decimals = CType(2, Byte)
        Me.ClPendPendAct.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPendPendAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPendPendAct.DefaultCellStyle.Font = Nothing
        Me.ClPendPendAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPendPendAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPendPendAct.FillWeight = CType(100, Byte)
        Me.ClPendPendAct.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClPendPendAct.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClPendPendAct.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPendPendAct.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPendPendAct.Name = "ClPendPendAct"
        Me.ClPendPendAct.ShowSummaryCell = True
        ClPendPendAct_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPendPendAct_SummaryCell.Decimals = CType(2, Byte)
        ClPendPendAct_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClPendPendAct_SummaryCell.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClPendPendAct_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPendPendAct_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPendPendAct_SummaryCell.ShowButton = False
        Me.ClPendPendAct.SummaryCell = ClPendPendAct_SummaryCell
        Me.ClPendPendAct.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPendPendAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPendPendAct.SummaryCellStyle.Font = Nothing
        Me.ClPendPendAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPendPendAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPendPendAct.ToolTipText = Nothing
        Me.ClPendPendAct.Width = 80
        '
        'ClNombrePendAct1
        '
        Me.ClNombrePendAct1.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.IncreaseColumn
        Me.ClNombrePendAct1.ButtonImage = Nothing
        Me.ClNombrePendAct1.ColumnTitle = "Nombre"
        Me.ClNombrePendAct1.DataBaseField = Nothing
        Me.ClNombrePendAct1.DataTable = Nothing
        Me.ClNombrePendAct1.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombrePendAct1.DefaultCellStyle.Font = Nothing
        Me.ClNombrePendAct1.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombrePendAct1.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombrePendAct1.FillWeight = CType(110, Byte)
        Me.ClNombrePendAct1.Name = "ClNombrePendAct1"
        Me.ClNombrePendAct1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombrePendAct1.RelatedForm = Nothing
        ClNombrePendAct1_SummaryCell.DataTable = Nothing
        ClNombrePendAct1_SummaryCell.DataValue = ""
        ClNombrePendAct1_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClNombrePendAct1_SummaryCell.ShowButton = False
        Me.ClNombrePendAct1.SummaryCell = ClNombrePendAct1_SummaryCell
        Me.ClNombrePendAct1.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombrePendAct1.SummaryCellStyle.Font = Nothing
        Me.ClNombrePendAct1.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombrePendAct1.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombrePendAct1.ToolTipText = Nothing
        Me.ClNombrePendAct1.Width = 309
        '
        'ClFechaPendAct
        '
        Me.ClFechaPendAct.ButtonImage = Nothing
        Me.ClFechaPendAct.ColumnTitle = "F. Factura"
        Me.ClFechaPendAct.DataBaseField = Nothing
        Me.ClFechaPendAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaPendAct.DefaultCellStyle.Font = Nothing
        Me.ClFechaPendAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaPendAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaPendAct.FillWeight = CType(100, Byte)
        Me.ClFechaPendAct.Name = "ClFechaPendAct"
        ClFechaPendAct_SummaryCell.DataValue = Nothing
        ClFechaPendAct_SummaryCell.ShowButton = False
        Me.ClFechaPendAct.SummaryCell = ClFechaPendAct_SummaryCell
        Me.ClFechaPendAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaPendAct.SummaryCellStyle.Font = Nothing
        Me.ClFechaPendAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaPendAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaPendAct.ToolTipText = Nothing
        Me.ClFechaPendAct.Width = 80
        '
        'ClFactPendAct
        '
        Me.ClFactPendAct.ButtonImage = Nothing
        Me.ClFactPendAct.ColumnTitle = "Factura"
        Me.ClFactPendAct.DataBaseField = Nothing
        Me.ClFactPendAct.DataTable = Nothing
        Me.ClFactPendAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactPendAct.DefaultCellStyle.Font = Nothing
        Me.ClFactPendAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactPendAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactPendAct.FillWeight = CType(100, Byte)
        Me.ClFactPendAct.Name = "ClFactPendAct"
        Me.ClFactPendAct.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFactPendAct.RelatedForm = Nothing
        ClFactPendAct_SummaryCell.DataTable = Nothing
        ClFactPendAct_SummaryCell.DataValue = ""
        ClFactPendAct_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClFactPendAct_SummaryCell.ShowButton = False
        Me.ClFactPendAct.SummaryCell = ClFactPendAct_SummaryCell
        Me.ClFactPendAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactPendAct.SummaryCellStyle.Font = Nothing
        Me.ClFactPendAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactPendAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactPendAct.ToolTipText = Nothing
        Me.ClFactPendAct.Width = 80
        '
        'ClFVencPendAct
        '
        Me.ClFVencPendAct.ButtonImage = Nothing
        Me.ClFVencPendAct.ColumnTitle = "F. Vto."
        Me.ClFVencPendAct.DataBaseField = Nothing
        Me.ClFVencPendAct.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVencPendAct.DefaultCellStyle.Font = Nothing
        Me.ClFVencPendAct.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVencPendAct.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVencPendAct.FillWeight = CType(100, Byte)
        Me.ClFVencPendAct.Name = "ClFVencPendAct"
        ClFVencPendAct_SummaryCell.DataValue = Nothing
        ClFVencPendAct_SummaryCell.ShowButton = False
        Me.ClFVencPendAct.SummaryCell = ClFVencPendAct_SummaryCell
        Me.ClFVencPendAct.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVencPendAct.SummaryCellStyle.Font = Nothing
        Me.ClFVencPendAct.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVencPendAct.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVencPendAct.ToolTipText = Nothing
        Me.ClFVencPendAct.Width = 80
        '
        'LblPendientesActual
        '
        Me.LblPendientesActual.AutoSize = True
        Me.LblPendientesActual.BackColor = System.Drawing.Color.LightGray
        Me.LblPendientesActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPendientesActual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPendientesActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendientesActual.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblPendientesActual.Location = New System.Drawing.Point(33, 275)
        Me.LblPendientesActual.Name = "LblPendientesActual"
        Me.LblPendientesActual.Size = New System.Drawing.Size(831, 20)
        Me.LblPendientesActual.TabIndex = 8
        Me.LblPendientesActual.Text = "PENDIENTES EJERCICIO ACTUAL"
        Me.LblPendientesActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TPDatosAnterior
        '
        Me.TPDatosAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.TPDatosAnterior.Controls.Add(Me.TableLayoutPanel4)
        Me.TPDatosAnterior.Location = New System.Drawing.Point(4, 22)
        Me.TPDatosAnterior.Name = "TPDatosAnterior"
        Me.TPDatosAnterior.Padding = New System.Windows.Forms.Padding(3)
        Me.TPDatosAnterior.Size = New System.Drawing.Size(873, 556)
        Me.TPDatosAnterior.TabIndex = 2
        Me.TPDatosAnterior.Text = "Datos Pago Anterior"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label26, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DgvPagadoAnt, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblPagadosAnt, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DgvPendAnt, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.LblPendientesAnterior, 1, 2)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(867, 550)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(3, 275)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 20)
        Me.Label26.TabIndex = 58
        Me.Label26.Text = "(b)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Green
        Me.Label25.Location = New System.Drawing.Point(3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 20)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "(a)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvPagadoAnt
        '
        Me.DgvPagadoAnt.AllowUserToAddRows = False
        Me.DgvPagadoAnt.AllowUserToDeleteRows = False
        Me.DgvPagadoAnt.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvPagadoAnt.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvPagadoAnt.Columns.Add(Me.ClReciboPagadoAnt)
        Me.DgvPagadoAnt.Columns.Add(Me.ClDiasPagadoAnt)
        Me.DgvPagadoAnt.Columns.Add(Me.ClImpPagadoAnt)
        Me.DgvPagadoAnt.Columns.Add(Me.ClPagPagadoAnt)
        Me.DgvPagadoAnt.Columns.Add(Me.ClNombrePagadoAnt)
        Me.DgvPagadoAnt.Columns.Add(Me.ClFechaPagadoAnt)
        Me.DgvPagadoAnt.Columns.Add(Me.ClFactPagadoAnt)
        Me.DgvPagadoAnt.Columns.Add(Me.ClFVtoPagadoAnt)
        Me.DgvPagadoAnt.DataTable = Nothing
        Me.DgvPagadoAnt.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPagadoAnt.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPagadoAnt.EditorValue = Nothing
        Me.DgvPagadoAnt.Location = New System.Drawing.Point(33, 23)
        Me.DgvPagadoAnt.MarkFormAsModified = True
        Me.DgvPagadoAnt.Name = "DgvPagadoAnt"
        Me.DgvPagadoAnt.ReadOnly = True
        Me.DgvPagadoAnt.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.RowsDefaultCellStyle.Font = Nothing
        Me.DgvPagadoAnt.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.RowsEditingCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.RowsEditingCellStyle.Font = Nothing
        Me.DgvPagadoAnt.RowsEditingCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.Size = New System.Drawing.Size(831, 249)
        Me.DgvPagadoAnt.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvPagadoAnt.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvPagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagadoAnt.TabIndex = 14
        '
        'ClReciboPagadoAnt
        '
        Me.ClReciboPagadoAnt.ButtonImage = Nothing
        Me.ClReciboPagadoAnt.ColumnTitle = "Nº Recibo"
        Me.ClReciboPagadoAnt.DataBaseField = Nothing
        Me.ClReciboPagadoAnt.DataTable = Nothing
        Me.ClReciboPagadoAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAnt.DefaultCellStyle.Font = Nothing
        Me.ClReciboPagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAnt.FillWeight = CType(100, Byte)
        Me.ClReciboPagadoAnt.Name = "ClReciboPagadoAnt"
        Me.ClReciboPagadoAnt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClReciboPagadoAnt.RelatedForm = Nothing
        ClReciboPagadoAnt_SummaryCell.DataTable = Nothing
        ClReciboPagadoAnt_SummaryCell.DataValue = ""
        ClReciboPagadoAnt_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClReciboPagadoAnt_SummaryCell.ShowButton = False
        Me.ClReciboPagadoAnt.SummaryCell = ClReciboPagadoAnt_SummaryCell
        Me.ClReciboPagadoAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAnt.SummaryCellStyle.Font = Nothing
        Me.ClReciboPagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReciboPagadoAnt.ToolTipText = Nothing
        Me.ClReciboPagadoAnt.Width = 80
        '
        'ClDiasPagadoAnt
        '
        Me.ClDiasPagadoAnt.ButtonImage = Nothing
        Me.ClDiasPagadoAnt.ColumnTitle = "Días"
        Me.ClDiasPagadoAnt.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDiasPagadoAnt.DataBaseField = Nothing
        Me.ClDiasPagadoAnt.Decimals = CType(0, Byte)
        Me.ClDiasPagadoAnt.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiasPagadoAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAnt.DefaultCellStyle.Font = Nothing
        Me.ClDiasPagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAnt.FillWeight = CType(100, Byte)
        Me.ClDiasPagadoAnt.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDiasPagadoAnt.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDiasPagadoAnt.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiasPagadoAnt.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiasPagadoAnt.Name = "ClDiasPagadoAnt"
        ClDiasPagadoAnt_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPagadoAnt_SummaryCell.Decimals = CType(0, Byte)
        ClDiasPagadoAnt_SummaryCell.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClDiasPagadoAnt_SummaryCell.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClDiasPagadoAnt_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPagadoAnt_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPagadoAnt_SummaryCell.ShowButton = False
        Me.ClDiasPagadoAnt.SummaryCell = ClDiasPagadoAnt_SummaryCell
        Me.ClDiasPagadoAnt.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiasPagadoAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAnt.SummaryCellStyle.Font = Nothing
        Me.ClDiasPagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiasPagadoAnt.ToolTipText = Nothing
        Me.ClDiasPagadoAnt.Width = 40
        '
        'ClImpPagadoAnt
        '
        Me.ClImpPagadoAnt.ButtonImage = Nothing
        Me.ClImpPagadoAnt.ColumnTitle = "Importe"
        Me.ClImpPagadoAnt.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpPagadoAnt.DataBaseField = Nothing
        Me.ClImpPagadoAnt.Decimals = CType(2, Byte)
        Me.ClImpPagadoAnt.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpPagadoAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAnt.DefaultCellStyle.Font = Nothing
        Me.ClImpPagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAnt.FillWeight = CType(100, Byte)
        Me.ClImpPagadoAnt.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImpPagadoAnt.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImpPagadoAnt.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpPagadoAnt.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpPagadoAnt.Name = "ClImpPagadoAnt"
        Me.ClImpPagadoAnt.ShowSummaryCell = True
        ClImpPagadoAnt_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPagadoAnt_SummaryCell.Decimals = CType(2, Byte)
        ClImpPagadoAnt_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClImpPagadoAnt_SummaryCell.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClImpPagadoAnt_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPagadoAnt_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPagadoAnt_SummaryCell.ShowButton = False
        Me.ClImpPagadoAnt.SummaryCell = ClImpPagadoAnt_SummaryCell
        Me.ClImpPagadoAnt.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpPagadoAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAnt.SummaryCellStyle.Font = Nothing
        Me.ClImpPagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpPagadoAnt.ToolTipText = Nothing
        Me.ClImpPagadoAnt.Width = 80
        '
        'ClPagPagadoAnt
        '
        Me.ClPagPagadoAnt.ButtonImage = Nothing
        Me.ClPagPagadoAnt.ColumnTitle = "Imp. Pagado"
        Me.ClPagPagadoAnt.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPagPagadoAnt.DataBaseField = Nothing
        Me.ClPagPagadoAnt.Decimals = CType(2, Byte)
        Me.ClPagPagadoAnt.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPagPagadoAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAnt.DefaultCellStyle.Font = Nothing
        Me.ClPagPagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAnt.FillWeight = CType(100, Byte)
        Me.ClPagPagadoAnt.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClPagPagadoAnt.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClPagPagadoAnt.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPagPagadoAnt.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPagPagadoAnt.Name = "ClPagPagadoAnt"
        Me.ClPagPagadoAnt.ShowSummaryCell = True
        ClPagPagadoAnt_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPagPagadoAnt_SummaryCell.Decimals = CType(2, Byte)
        ClPagPagadoAnt_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClPagPagadoAnt_SummaryCell.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClPagPagadoAnt_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPagPagadoAnt_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPagPagadoAnt_SummaryCell.ShowButton = False
        Me.ClPagPagadoAnt.SummaryCell = ClPagPagadoAnt_SummaryCell
        Me.ClPagPagadoAnt.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPagPagadoAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAnt.SummaryCellStyle.Font = Nothing
        Me.ClPagPagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPagPagadoAnt.ToolTipText = Nothing
        Me.ClPagPagadoAnt.Width = 80
        '
        'ClNombrePagadoAnt
        '
        Me.ClNombrePagadoAnt.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.IncreaseColumn
        Me.ClNombrePagadoAnt.ButtonImage = Nothing
        Me.ClNombrePagadoAnt.ColumnTitle = "Nombre"
        Me.ClNombrePagadoAnt.DataBaseField = Nothing
        Me.ClNombrePagadoAnt.DataTable = Nothing
        Me.ClNombrePagadoAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombrePagadoAnt.DefaultCellStyle.Font = Nothing
        Me.ClNombrePagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombrePagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombrePagadoAnt.FillWeight = CType(110, Byte)
        Me.ClNombrePagadoAnt.Name = "ClNombrePagadoAnt"
        Me.ClNombrePagadoAnt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombrePagadoAnt.RelatedForm = Nothing
        ClNombrePagadoAnt_SummaryCell.DataTable = Nothing
        ClNombrePagadoAnt_SummaryCell.DataValue = ""
        ClNombrePagadoAnt_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClNombrePagadoAnt_SummaryCell.ShowButton = False
        Me.ClNombrePagadoAnt.SummaryCell = ClNombrePagadoAnt_SummaryCell
        Me.ClNombrePagadoAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombrePagadoAnt.SummaryCellStyle.Font = Nothing
        Me.ClNombrePagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombrePagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombrePagadoAnt.ToolTipText = Nothing
        Me.ClNombrePagadoAnt.Width = 309
        '
        'ClFechaPagadoAnt
        '
        Me.ClFechaPagadoAnt.ButtonImage = Nothing
        Me.ClFechaPagadoAnt.ColumnTitle = "F. Factura"
        Me.ClFechaPagadoAnt.DataBaseField = Nothing
        Me.ClFechaPagadoAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAnt.DefaultCellStyle.Font = Nothing
        Me.ClFechaPagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAnt.FillWeight = CType(100, Byte)
        Me.ClFechaPagadoAnt.Name = "ClFechaPagadoAnt"
        ClFechaPagadoAnt_SummaryCell.DataValue = Nothing
        ClFechaPagadoAnt_SummaryCell.ShowButton = False
        Me.ClFechaPagadoAnt.SummaryCell = ClFechaPagadoAnt_SummaryCell
        Me.ClFechaPagadoAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAnt.SummaryCellStyle.Font = Nothing
        Me.ClFechaPagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaPagadoAnt.ToolTipText = Nothing
        Me.ClFechaPagadoAnt.Width = 80
        '
        'ClFactPagadoAnt
        '
        Me.ClFactPagadoAnt.ButtonImage = Nothing
        Me.ClFactPagadoAnt.ColumnTitle = "Factura"
        Me.ClFactPagadoAnt.DataBaseField = Nothing
        Me.ClFactPagadoAnt.DataTable = Nothing
        Me.ClFactPagadoAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactPagadoAnt.DefaultCellStyle.Font = Nothing
        Me.ClFactPagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactPagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactPagadoAnt.FillWeight = CType(100, Byte)
        Me.ClFactPagadoAnt.Name = "ClFactPagadoAnt"
        Me.ClFactPagadoAnt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFactPagadoAnt.RelatedForm = Nothing
        ClFactPagadoAnt_SummaryCell.DataTable = Nothing
        ClFactPagadoAnt_SummaryCell.DataValue = ""
        ClFactPagadoAnt_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClFactPagadoAnt_SummaryCell.ShowButton = False
        Me.ClFactPagadoAnt.SummaryCell = ClFactPagadoAnt_SummaryCell
        Me.ClFactPagadoAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactPagadoAnt.SummaryCellStyle.Font = Nothing
        Me.ClFactPagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactPagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactPagadoAnt.ToolTipText = Nothing
        Me.ClFactPagadoAnt.Width = 80
        '
        'ClFVtoPagadoAnt
        '
        Me.ClFVtoPagadoAnt.ButtonImage = Nothing
        Me.ClFVtoPagadoAnt.ColumnTitle = "F. Vto."
        Me.ClFVtoPagadoAnt.DataBaseField = Nothing
        Me.ClFVtoPagadoAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAnt.DefaultCellStyle.Font = Nothing
        Me.ClFVtoPagadoAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAnt.FillWeight = CType(100, Byte)
        Me.ClFVtoPagadoAnt.Name = "ClFVtoPagadoAnt"
        ClFVtoPagadoAnt_SummaryCell.DataValue = Nothing
        ClFVtoPagadoAnt_SummaryCell.ShowButton = False
        Me.ClFVtoPagadoAnt.SummaryCell = ClFVtoPagadoAnt_SummaryCell
        Me.ClFVtoPagadoAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAnt.SummaryCellStyle.Font = Nothing
        Me.ClFVtoPagadoAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVtoPagadoAnt.ToolTipText = Nothing
        Me.ClFVtoPagadoAnt.Width = 80
        '
        'LblPagadosAnt
        '
        Me.LblPagadosAnt.AutoSize = True
        Me.LblPagadosAnt.BackColor = System.Drawing.Color.LightGray
        Me.LblPagadosAnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPagadosAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagadosAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagadosAnt.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblPagadosAnt.Location = New System.Drawing.Point(33, 0)
        Me.LblPagadosAnt.Name = "LblPagadosAnt"
        Me.LblPagadosAnt.Size = New System.Drawing.Size(831, 20)
        Me.LblPagadosAnt.TabIndex = 13
        Me.LblPagadosAnt.Text = "PAGADOS EJERCICIO ANTERIOR"
        Me.LblPagadosAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvPendAnt
        '
        Me.DgvPendAnt.AllowUserToAddRows = False
        Me.DgvPendAnt.AllowUserToDeleteRows = False
        Me.DgvPendAnt.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvPendAnt.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvPendAnt.Columns.Add(Me.ClReciboPendAnt)
        Me.DgvPendAnt.Columns.Add(Me.ClDiasPendAnt)
        Me.DgvPendAnt.Columns.Add(Me.ClImpPendAnt)
        Me.DgvPendAnt.Columns.Add(Me.ClPendPendAnt)
        Me.DgvPendAnt.Columns.Add(Me.ClNombrePendAnt)
        Me.DgvPendAnt.Columns.Add(Me.ClFechaPendAnt)
        Me.DgvPendAnt.Columns.Add(Me.ClFacturaPendAnt)
        Me.DgvPendAnt.Columns.Add(Me.ClFVtoPendAnt)
        Me.DgvPendAnt.DataTable = Nothing
        Me.DgvPendAnt.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPendAnt.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPendAnt.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPendAnt.EditorValue = Nothing
        Me.DgvPendAnt.Location = New System.Drawing.Point(33, 298)
        Me.DgvPendAnt.MarkFormAsModified = True
        Me.DgvPendAnt.Name = "DgvPendAnt"
        Me.DgvPendAnt.ReadOnly = True
        Me.DgvPendAnt.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.RowsDefaultCellStyle.Font = Nothing
        Me.DgvPendAnt.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.RowsEditingCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.RowsEditingCellStyle.Font = Nothing
        Me.DgvPendAnt.RowsEditingCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.Size = New System.Drawing.Size(831, 249)
        Me.DgvPendAnt.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvPendAnt.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPendAnt.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvPendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPendAnt.TabIndex = 12
        '
        'ClReciboPendAnt
        '
        Me.ClReciboPendAnt.ButtonImage = Nothing
        Me.ClReciboPendAnt.ColumnTitle = "Nº Recibo"
        Me.ClReciboPendAnt.DataBaseField = Nothing
        Me.ClReciboPendAnt.DataTable = Nothing
        Me.ClReciboPendAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReciboPendAnt.DefaultCellStyle.Font = Nothing
        Me.ClReciboPendAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReciboPendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReciboPendAnt.FillWeight = CType(100, Byte)
        Me.ClReciboPendAnt.Name = "ClReciboPendAnt"
        Me.ClReciboPendAnt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClReciboPendAnt.RelatedForm = Nothing
        ClReciboPendAnt_SummaryCell.DataTable = Nothing
        ClReciboPendAnt_SummaryCell.DataValue = ""
        ClReciboPendAnt_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClReciboPendAnt_SummaryCell.ShowButton = False
        Me.ClReciboPendAnt.SummaryCell = ClReciboPendAnt_SummaryCell
        Me.ClReciboPendAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReciboPendAnt.SummaryCellStyle.Font = Nothing
        Me.ClReciboPendAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReciboPendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReciboPendAnt.ToolTipText = Nothing
        Me.ClReciboPendAnt.Width = 80
        '
        'ClDiasPendAnt
        '
        Me.ClDiasPendAnt.ButtonImage = Nothing
        Me.ClDiasPendAnt.ColumnTitle = "Días"
        Me.ClDiasPendAnt.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDiasPendAnt.DataBaseField = Nothing
        Me.ClDiasPendAnt.Decimals = CType(0, Byte)
        Me.ClDiasPendAnt.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiasPendAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiasPendAnt.DefaultCellStyle.Font = Nothing
        Me.ClDiasPendAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiasPendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiasPendAnt.FillWeight = CType(100, Byte)
        Me.ClDiasPendAnt.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDiasPendAnt.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDiasPendAnt.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiasPendAnt.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDiasPendAnt.Name = "ClDiasPendAnt"
        ClDiasPendAnt_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPendAnt_SummaryCell.Decimals = CType(0, Byte)
        ClDiasPendAnt_SummaryCell.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClDiasPendAnt_SummaryCell.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClDiasPendAnt_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPendAnt_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClDiasPendAnt_SummaryCell.ShowButton = False
        Me.ClDiasPendAnt.SummaryCell = ClDiasPendAnt_SummaryCell
        Me.ClDiasPendAnt.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDiasPendAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDiasPendAnt.SummaryCellStyle.Font = Nothing
        Me.ClDiasPendAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDiasPendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDiasPendAnt.ToolTipText = Nothing
        Me.ClDiasPendAnt.Width = 40
        '
        'ClImpPendAnt
        '
        Me.ClImpPendAnt.ButtonImage = Nothing
        Me.ClImpPendAnt.ColumnTitle = "Importe"
        Me.ClImpPendAnt.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpPendAnt.DataBaseField = Nothing
        Me.ClImpPendAnt.Decimals = CType(2, Byte)
        Me.ClImpPendAnt.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpPendAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpPendAnt.DefaultCellStyle.Font = Nothing
        Me.ClImpPendAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpPendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpPendAnt.FillWeight = CType(100, Byte)
        Me.ClImpPendAnt.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImpPendAnt.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImpPendAnt.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpPendAnt.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpPendAnt.Name = "ClImpPendAnt"
        Me.ClImpPendAnt.ShowSummaryCell = True
        ClImpPendAnt_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPendAnt_SummaryCell.Decimals = CType(2, Byte)
        ClImpPendAnt_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClImpPendAnt_SummaryCell.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClImpPendAnt_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPendAnt_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImpPendAnt_SummaryCell.ShowButton = False
        Me.ClImpPendAnt.SummaryCell = ClImpPendAnt_SummaryCell
        Me.ClImpPendAnt.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpPendAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpPendAnt.SummaryCellStyle.Font = Nothing
        Me.ClImpPendAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpPendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpPendAnt.ToolTipText = Nothing
        Me.ClImpPendAnt.Width = 80
        '
        'ClPendPendAnt
        '
        Me.ClPendPendAnt.ButtonImage = Nothing
        Me.ClPendPendAnt.ColumnTitle = "Imp. Pendiente"
        Me.ClPendPendAnt.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPendPendAnt.DataBaseField = Nothing
        Me.ClPendPendAnt.Decimals = CType(2, Byte)
        Me.ClPendPendAnt.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPendPendAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPendPendAnt.DefaultCellStyle.Font = Nothing
        Me.ClPendPendAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPendPendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPendPendAnt.FillWeight = CType(100, Byte)
        Me.ClPendPendAnt.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClPendPendAnt.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClPendPendAnt.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPendPendAnt.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPendPendAnt.Name = "ClPendPendAnt"
        Me.ClPendPendAnt.ShowSummaryCell = True
        ClPendPendAnt_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPendPendAnt_SummaryCell.Decimals = CType(2, Byte)
        ClPendPendAnt_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClPendPendAnt_SummaryCell.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        ClPendPendAnt_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPendPendAnt_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPendPendAnt_SummaryCell.ShowButton = False
        Me.ClPendPendAnt.SummaryCell = ClPendPendAnt_SummaryCell
        Me.ClPendPendAnt.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPendPendAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPendPendAnt.SummaryCellStyle.Font = Nothing
        Me.ClPendPendAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPendPendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPendPendAnt.ToolTipText = Nothing
        Me.ClPendPendAnt.Width = 80
        '
        'ClNombrePendAnt
        '
        Me.ClNombrePendAnt.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.IncreaseColumn
        Me.ClNombrePendAnt.ButtonImage = Nothing
        Me.ClNombrePendAnt.ColumnTitle = "Nombre"
        Me.ClNombrePendAnt.DataBaseField = Nothing
        Me.ClNombrePendAnt.DataTable = Nothing
        Me.ClNombrePendAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombrePendAnt.DefaultCellStyle.Font = Nothing
        Me.ClNombrePendAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombrePendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombrePendAnt.FillWeight = CType(110, Byte)
        Me.ClNombrePendAnt.Name = "ClNombrePendAnt"
        Me.ClNombrePendAnt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombrePendAnt.RelatedForm = Nothing
        ClNombrePendAnt_SummaryCell.DataTable = Nothing
        ClNombrePendAnt_SummaryCell.DataValue = ""
        ClNombrePendAnt_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClNombrePendAnt_SummaryCell.ShowButton = False
        Me.ClNombrePendAnt.SummaryCell = ClNombrePendAnt_SummaryCell
        Me.ClNombrePendAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombrePendAnt.SummaryCellStyle.Font = Nothing
        Me.ClNombrePendAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombrePendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombrePendAnt.ToolTipText = Nothing
        Me.ClNombrePendAnt.Width = 309
        '
        'ClFechaPendAnt
        '
        Me.ClFechaPendAnt.ButtonImage = Nothing
        Me.ClFechaPendAnt.ColumnTitle = "F. Factura"
        Me.ClFechaPendAnt.DataBaseField = Nothing
        Me.ClFechaPendAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaPendAnt.DefaultCellStyle.Font = Nothing
        Me.ClFechaPendAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaPendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaPendAnt.FillWeight = CType(100, Byte)
        Me.ClFechaPendAnt.Name = "ClFechaPendAnt"
        ClFechaPendAnt_SummaryCell.DataValue = Nothing
        ClFechaPendAnt_SummaryCell.ShowButton = False
        Me.ClFechaPendAnt.SummaryCell = ClFechaPendAnt_SummaryCell
        Me.ClFechaPendAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaPendAnt.SummaryCellStyle.Font = Nothing
        Me.ClFechaPendAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaPendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaPendAnt.ToolTipText = Nothing
        Me.ClFechaPendAnt.Width = 80
        '
        'ClFacturaPendAnt
        '
        Me.ClFacturaPendAnt.ButtonImage = Nothing
        Me.ClFacturaPendAnt.ColumnTitle = "Factura"
        Me.ClFacturaPendAnt.DataBaseField = Nothing
        Me.ClFacturaPendAnt.DataTable = Nothing
        Me.ClFacturaPendAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFacturaPendAnt.DefaultCellStyle.Font = Nothing
        Me.ClFacturaPendAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFacturaPendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFacturaPendAnt.FillWeight = CType(100, Byte)
        Me.ClFacturaPendAnt.Name = "ClFacturaPendAnt"
        Me.ClFacturaPendAnt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFacturaPendAnt.RelatedForm = Nothing
        ClFacturaPendAnt_SummaryCell.DataTable = Nothing
        ClFacturaPendAnt_SummaryCell.DataValue = ""
        ClFacturaPendAnt_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClFacturaPendAnt_SummaryCell.ShowButton = False
        Me.ClFacturaPendAnt.SummaryCell = ClFacturaPendAnt_SummaryCell
        Me.ClFacturaPendAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFacturaPendAnt.SummaryCellStyle.Font = Nothing
        Me.ClFacturaPendAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFacturaPendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFacturaPendAnt.ToolTipText = Nothing
        Me.ClFacturaPendAnt.Width = 80
        '
        'ClFVtoPendAnt
        '
        Me.ClFVtoPendAnt.ButtonImage = Nothing
        Me.ClFVtoPendAnt.ColumnTitle = "F. Vto."
        Me.ClFVtoPendAnt.DataBaseField = Nothing
        Me.ClFVtoPendAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVtoPendAnt.DefaultCellStyle.Font = Nothing
        Me.ClFVtoPendAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVtoPendAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVtoPendAnt.FillWeight = CType(100, Byte)
        Me.ClFVtoPendAnt.Name = "ClFVtoPendAnt"
        ClFVtoPendAnt_SummaryCell.DataValue = Nothing
        ClFVtoPendAnt_SummaryCell.ShowButton = False
        Me.ClFVtoPendAnt.SummaryCell = ClFVtoPendAnt_SummaryCell
        Me.ClFVtoPendAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVtoPendAnt.SummaryCellStyle.Font = Nothing
        Me.ClFVtoPendAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVtoPendAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVtoPendAnt.ToolTipText = Nothing
        Me.ClFVtoPendAnt.Width = 80
        '
        'LblPendientesAnterior
        '
        Me.LblPendientesAnterior.AutoSize = True
        Me.LblPendientesAnterior.BackColor = System.Drawing.Color.LightGray
        Me.LblPendientesAnterior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPendientesAnterior.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPendientesAnterior.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendientesAnterior.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblPendientesAnterior.Location = New System.Drawing.Point(33, 275)
        Me.LblPendientesAnterior.Name = "LblPendientesAnterior"
        Me.LblPendientesAnterior.Size = New System.Drawing.Size(831, 20)
        Me.LblPendientesAnterior.TabIndex = 11
        Me.LblPendientesAnterior.Text = "PENDIENTES EJERCICIO ANTERIOR"
        Me.LblPendientesAnterior.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DlgPeriodoMedioPago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 613)
        Me.Controls.Add(Me.TCPrincipal)
        Me.Controls.Add(Me.MainToolStip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DlgPeriodoMedioPago"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Periodo Medio de Pago a Proveedores"
        Me.MainToolStip.ResumeLayout(False)
        Me.MainToolStip.PerformLayout()
        Me.TCPrincipal.ResumeLayout(False)
        Me.TPCalculo.ResumeLayout(False)
        Me.MainLayoutCalculo.ResumeLayout(False)
        Me.MainLayoutCalculo.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.PnFormula3.ResumeLayout(False)
        Me.PnFormula3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.PnFormula2.ResumeLayout(False)
        Me.PnFormula2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PnFormula1.ResumeLayout(False)
        Me.PnFormula1.PerformLayout()
        Me.TPDatosActual.ResumeLayout(False)
        Me.MainLayoutDatos.ResumeLayout(False)
        Me.MainLayoutDatos.PerformLayout()
        CType(Me.DgvPagadoAct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPendAct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPDatosAnterior.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.DgvPagadoAnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPendAnt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
