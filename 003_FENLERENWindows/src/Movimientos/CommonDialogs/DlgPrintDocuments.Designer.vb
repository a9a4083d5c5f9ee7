Namespace Movimientos.CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPrintDocuments
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPrintDocuments))
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.TsPrint = New System.Windows.Forms.ToolStripButton()
        Me.TsPdf = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsPdfPlantilla = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsPdfDocumento = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsEmail = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsEmailAutomaticoDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsEmailAutomaticoPlan = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsMailSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.TsEmailPlantilla = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsEmailDocumento = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsBuscar = New System.Windows.Forms.ToolStripButton()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPlantilla = New FENLEREN.Windows.BaseControls.Label()
        Me.LstDocumentos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDocumento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Fecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTercero = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreTercero = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreTercero2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClReferencia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClPlantilla = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImpresora = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClEmail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CmbPlantilla = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblImpresora = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbImpresora = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.LblTotalRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblTotalSeleccionados = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CmbTipoEnvio = New System.Windows.Forms.ToolStripComboBox()
        Me.TsEnvioSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.MainToolStrip.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsPrintPreview, Me.TsPrint, Me.TsPdf, Me.TsEmail, Me.ToolStripSeparator1, Me.TsBuscar})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.MainToolStrip.Size = New System.Drawing.Size(881, 31)
        Me.MainToolStrip.TabIndex = 0
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'TsPrintPreview
        '
        Me.TsPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintPreview.Enabled = False
        Me.TsPrintPreview.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
        Me.TsPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintPreview.Name = "TsPrintPreview"
        Me.TsPrintPreview.Size = New System.Drawing.Size(28, 28)
        Me.TsPrintPreview.Text = "Previsualizar"
        Me.TsPrintPreview.ToolTipText = "Muestra una previsualización de los documentos seleccionados en la lista." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tan solo se pueden pre" &
    "visualizar aquellos documentos que tengan asignada la misma plantilla."
        '
        'TsPrint
        '
        Me.TsPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrint.Enabled = False
        Me.TsPrint.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer
        Me.TsPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrint.Name = "TsPrint"
        Me.TsPrint.Size = New System.Drawing.Size(28, 28)
        Me.TsPrint.Text = "Imprimir"
        Me.TsPrint.ToolTipText = "Imprime todos los documentos contenidos en la lista."
        '
        'TsPdf
        '
        Me.TsPdf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPdf.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsPdfPlantilla, Me.TsPdfDocumento})
        Me.TsPdf.Enabled = False
        Me.TsPdf.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
        Me.TsPdf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPdf.Name = "TsPdf"
        Me.TsPdf.Size = New System.Drawing.Size(37, 28)
        Me.TsPdf.Text = "Enviar a PDF"
        Me.TsPdf.ToolTipText = "Envía a PDF todos los documentos contenidos en la lista." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se creará un archivo por cada p" &
    "lantilla diferente contenida en la lista," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o bien un archivo por cada documento contenido en la lista."
        '
        'TsPdfPlantilla
        '
        Me.TsPdfPlantilla.Name = "TsPdfPlantilla"
        Me.TsPdfPlantilla.Size = New System.Drawing.Size(210, 22)
        Me.TsPdfPlantilla.Text = "1 Archivo por plantilla"
        '
        'TsPdfDocumento
        '
        Me.TsPdfDocumento.Name = "TsPdfDocumento"
        Me.TsPdfDocumento.Size = New System.Drawing.Size(210, 22)
        Me.TsPdfDocumento.Text = "1 Archivo por documento"
        '
        'TsEmail
        '
        Me.TsEmail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsEmail.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmbTipoEnvio, Me.TsEnvioSeparator, Me.TsEmailAutomaticoDoc, Me.TsEmailAutomaticoPlan, Me.TsMailSeparator, Me.TsEmailPlantilla, Me.TsEmailDocumento})
        Me.TsEmail.Enabled = False
        Me.TsEmail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
        Me.TsEmail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEmail.Name = "TsEmail"
        Me.TsEmail.Size = New System.Drawing.Size(37, 28)
        Me.TsEmail.Text = "Enviar E-mail"
        Me.TsEmail.ToolTipText = resources.GetString("TsEmail.ToolTipText")
        '
        'TsEmailAutomaticoDoc
        '
        Me.TsEmailAutomaticoDoc.Name = "TsEmailAutomaticoDoc"
        Me.TsEmailAutomaticoDoc.Size = New System.Drawing.Size(253, 22)
        Me.TsEmailAutomaticoDoc.Text = "Envío automático por documento"
        '
        'TsEmailAutomaticoPlan
        '
        Me.TsEmailAutomaticoPlan.Name = "TsEmailAutomaticoPlan"
        Me.TsEmailAutomaticoPlan.Size = New System.Drawing.Size(253, 22)
        Me.TsEmailAutomaticoPlan.Text = "Envío automático por plantilla"
        '
        'TsMailSeparator
        '
        Me.TsMailSeparator.Name = "TsMailSeparator"
        Me.TsMailSeparator.Size = New System.Drawing.Size(250, 6)
        '
        'TsEmailPlantilla
        '
        Me.TsEmailPlantilla.Name = "TsEmailPlantilla"
        Me.TsEmailPlantilla.Size = New System.Drawing.Size(253, 22)
        Me.TsEmailPlantilla.Text = "1 Arhivo por plantilla"
        '
        'TsEmailDocumento
        '
        Me.TsEmailDocumento.Name = "TsEmailDocumento"
        Me.TsEmailDocumento.Size = New System.Drawing.Size(253, 22)
        Me.TsEmailDocumento.Text = "1 Archivo por documento"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsBuscar
        '
        Me.TsBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsBuscar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.TsBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBuscar.Name = "TsBuscar"
        Me.TsBuscar.Size = New System.Drawing.Size(28, 28)
        Me.TsBuscar.Text = "Buscar"
        Me.TsBuscar.ToolTipText = "Realiza una búsqueda en la base de datos para alimentar la lista de documentos a " &
    "imprimir." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tenga en cuenta que por motivos de rendimiento tan solo se mostrarán los 500 " &
    "primeros documentos."
        '
        'MainLayout
        '
        Me.MainLayout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainLayout.ColumnCount = 2
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Controls.Add(Me.LblPlantilla, 0, 0)
        Me.MainLayout.Controls.Add(Me.LstDocumentos, 0, 2)
        Me.MainLayout.Controls.Add(Me.CmbPlantilla, 0, 1)
        Me.MainLayout.Controls.Add(Me.LblImpresora, 1, 0)
        Me.MainLayout.Controls.Add(Me.CmbImpresora, 1, 1)
        Me.MainLayout.Location = New System.Drawing.Point(12, 45)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 3
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(857, 370)
        Me.MainLayout.TabIndex = 1
        '
        'LblPlantilla
        '
        Me.LblPlantilla.AutoSize = True
        Me.LblPlantilla.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlantilla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPlantilla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantilla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlantilla.Location = New System.Drawing.Point(3, 0)
        Me.LblPlantilla.Name = "LblPlantilla"
        Me.LblPlantilla.Size = New System.Drawing.Size(422, 18)
        Me.LblPlantilla.TabIndex = 0
        Me.LblPlantilla.Text = "Seleccione la plantilla a usar"
        Me.LblPlantilla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LstDocumentos
        '
        Me.LstDocumentos.AllowRemove = False
        Me.LstDocumentos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDocumento, Me.Fecha, Me.ClTercero, Me.ClNombreTercero, Me.ClNombreTercero2, Me.ClReferencia, Me.ClImporte, Me.ClPlantilla, Me.ClImpresora, Me.ClEmail})
        Me.MainLayout.SetColumnSpan(Me.LstDocumentos, 2)
        Me.LstDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDocumentos.FullRowSelect = True
        Me.LstDocumentos.HideSelection = False
        Me.LstDocumentos.Location = New System.Drawing.Point(3, 48)
        Me.LstDocumentos.Name = "LstDocumentos"
        Me.LstDocumentos.Size = New System.Drawing.Size(851, 319)
        Me.LstDocumentos.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.LstDocumentos, "Lista de documentos que van a ser impresos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para retirar algún elemen" &
        "to de la lista use el botón suprimir." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para previsualizar un docume" &
        "nto, seleccionelo y pulse el botón previsualizar.")
        Me.LstDocumentos.UseCompatibleStateImageBehavior = False
        Me.LstDocumentos.View = System.Windows.Forms.View.Details
        Me.LstDocumentos.SetHeaderToolTip(Me.ClDocumento, "")
        Me.LstDocumentos.SetSortDataType(Me.ClDocumento, "String")
        Me.ClDocumento.Text = "Documento"
        Me.LstDocumentos.SetHeaderToolTip(Me.Fecha, "")
        Me.LstDocumentos.SetSortDataType(Me.Fecha, "DateTime")
        Me.Fecha.Text = "Fecha"
        Me.LstDocumentos.SetHeaderToolTip(Me.ClTercero, "")
        Me.LstDocumentos.SetSortDataType(Me.ClTercero, "String")
        Me.ClTercero.Text = "Cliente"
        Me.LstDocumentos.SetHeaderToolTip(Me.ClNombreTercero, "")
        Me.LstDocumentos.SetSortDataType(Me.ClNombreTercero, "String")
        Me.ClNombreTercero.Text = "Nombre Fiscal"
        Me.LstDocumentos.SetHeaderToolTip(Me.ClNombreTercero2, "")
        Me.LstDocumentos.SetSortDataType(Me.ClNombreTercero2, "String")
        Me.ClNombreTercero2.Text = "Nombre Comercial"
        Me.LstDocumentos.SetHeaderToolTip(Me.ClReferencia, "")
        Me.LstDocumentos.SetSortDataType(Me.ClReferencia, "String")
        Me.ClReferencia.Text = "Referencia"
        Me.LstDocumentos.SetHeaderToolTip(Me.ClImporte, "")
        Me.LstDocumentos.SetSortDataType(Me.ClImporte, "Decimal")
        Me.ClImporte.Text = "Importe"
        Me.ClImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstDocumentos.SetHeaderToolTip(Me.ClPlantilla, "")
        Me.LstDocumentos.SetSortDataType(Me.ClPlantilla, "String")
        Me.ClPlantilla.Text = "Plantilla"
        Me.ClPlantilla.Width = 97
        Me.LstDocumentos.SetHeaderToolTip(Me.ClImpresora, "")
        Me.LstDocumentos.SetSortDataType(Me.ClImpresora, "String")
        Me.ClImpresora.Text = "Impresora"
        Me.ClImpresora.Width = 141
        Me.LstDocumentos.SetHeaderToolTip(Me.ClEmail, "")
        Me.LstDocumentos.SetSortDataType(Me.ClEmail, "String")
        Me.ClEmail.Text = "e-mail destino"
        '
        'CmbPlantilla
        '
        Me.CmbPlantilla.BackColor = System.Drawing.Color.Empty
        Me.CmbPlantilla.ContentType = Pribeza.WinForms.DbContentType.Self
        Me.CmbPlantilla.DataBaseField = Nothing
        Me.CmbPlantilla.DataBaseValue = ""
        Me.CmbPlantilla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPlantilla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlantilla.Enabled = False
        Me.CmbPlantilla.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPlantilla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPlantilla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPlantilla.Location = New System.Drawing.Point(3, 21)
        Me.CmbPlantilla.Name = "CmbPlantilla"
        Me.CmbPlantilla.RelatedForm = Nothing
        Me.CmbPlantilla.Size = New System.Drawing.Size(422, 21)
        Me.CmbPlantilla.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbPlantilla, "Indica la plantilla que desea usar para imprimir los documentos seleccionados." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para cambi" &
        "ar la plantilla seleccione los documentos en la lista y use el desplegable.")
        '
        'LblImpresora
        '
        Me.LblImpresora.AutoSize = True
        Me.LblImpresora.BackColor = System.Drawing.SystemColors.Control
        Me.LblImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImpresora.Location = New System.Drawing.Point(431, 0)
        Me.LblImpresora.Name = "LblImpresora"
        Me.LblImpresora.Size = New System.Drawing.Size(423, 18)
        Me.LblImpresora.TabIndex = 2
        Me.LblImpresora.Text = "Seleccione la impresora por defecto"
        Me.LblImpresora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbImpresora
        '
        Me.CmbImpresora.BackColor = System.Drawing.Color.Empty
        Me.CmbImpresora.ContentType = Pribeza.WinForms.DbContentType.Self
        Me.CmbImpresora.DataBaseField = Nothing
        Me.CmbImpresora.DataBaseValue = ""
        Me.CmbImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbImpresora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbImpresora.EnableClear = True
        Me.CmbImpresora.Enabled = False
        Me.CmbImpresora.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbImpresora.Location = New System.Drawing.Point(431, 21)
        Me.CmbImpresora.Name = "CmbImpresora"
        Me.CmbImpresora.RelatedForm = Nothing
        Me.CmbImpresora.Size = New System.Drawing.Size(423, 21)
        Me.CmbImpresora.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbImpresora, resources.GetString("CmbImpresora.ToolTip"))
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblTotalRegistros, Me.LblTotalSeleccionados})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 416)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(881, 24)
        Me.StatusStrip.TabIndex = 2
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'LblTotalRegistros
        '
        Me.LblTotalRegistros.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.LblTotalRegistros.Name = "LblTotalRegistros"
        Me.LblTotalRegistros.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LblTotalRegistros.Size = New System.Drawing.Size(140, 19)
        Me.LblTotalRegistros.Text = "0 Registros en la lista"
        '
        'LblTotalSeleccionados
        '
        Me.LblTotalSeleccionados.Name = "LblTotalSeleccionados"
        Me.LblTotalSeleccionados.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LblTotalSeleccionados.Size = New System.Drawing.Size(151, 19)
        Me.LblTotalSeleccionados.Text = "0 Registros seleccionados"
        '
        'CmbTipoEnvio
        '
        Me.CmbTipoEnvio.DropDownHeight = 100
        Me.CmbTipoEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoEnvio.DropDownWidth = 150
        Me.CmbTipoEnvio.IntegralHeight = False
        Me.CmbTipoEnvio.Items.AddRange(New Object() {"PDF", "EXCEL", "WORD"})
        Me.CmbTipoEnvio.Name = "CmbTipoEnvio"
        Me.CmbTipoEnvio.Size = New System.Drawing.Size(121, 23)
        '
        'TsEnvioSeparator
        '
        Me.TsEnvioSeparator.Name = "TsEnvioSeparator"
        Me.TsEnvioSeparator.Size = New System.Drawing.Size(250, 6)
        '
        'DlgPrintDocuments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 440)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.MainToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgPrintDocuments"
        Me.Text = "Impresión de múltiples documentos"
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents LstDocumentos As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClDocumento As System.Windows.Forms.ColumnHeader
    Friend WithEvents Fecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClTercero As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombreTercero As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombreTercero2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClReferencia As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClPlantilla As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImpresora As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblPlantilla As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbPlantilla As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblImpresora As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbImpresora As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TsPdf As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsPdfPlantilla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsPdfDocumento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsEmail As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsEmailPlantilla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsEmailDocumento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsMailSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsEmailAutomaticoDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsEmailAutomaticoPlan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClEmail As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents LblTotalRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblTotalSeleccionados As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CmbTipoEnvio As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TsEnvioSeparator As System.Windows.Forms.ToolStripSeparator
End Class
End Namespace
