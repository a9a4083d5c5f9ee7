Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStockToDate
    Inherits FENLEREN.Windows.Components.BaseWindow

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStockToDate))
        Me.LblComentario = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtComentario = New FENLEREN.Windows.BaseControls.TextBox()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsNewStockDate = New System.Windows.Forms.ToolStripButton()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaValor = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaValor = New FENLEREN.Windows.BaseControls.Label()
        Me.LstExistencias = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClArticulo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDescripcion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVariante = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreVariante = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClUbicacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClLote = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClExistencia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClPMP = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClUndMedida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LblTitulo = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TStockToDate = New FENLEREN.Data.MainTables.StockToDate()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblComentario
        '
        Me.LblComentario.AutoSize = True
        Me.LblComentario.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentario.Location = New System.Drawing.Point(341, 40)
        Me.LblComentario.Name = "LblComentario"
        Me.LblComentario.Size = New System.Drawing.Size(60, 13)
        Me.LblComentario.TabIndex = 7
        Me.LblComentario.Text = "Comentario"
        Me.LblComentario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtComentario
        '
        Me.TxtComentario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtComentario.BackColor = System.Drawing.SystemColors.Control
        Me.TxtComentario.DataBaseField = "Comentario"
        Me.TxtComentario.DataBaseValue = ""
        Me.TxtComentario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentario.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentario.Location = New System.Drawing.Point(342, 56)
        Me.TxtComentario.MaxLength = 100
        Me.TxtComentario.Name = "TxtComentario"
        Me.TxtComentario.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtComentario.RelatedForm = Nothing
        Me.TxtComentario.RelatedTable = Nothing
        Me.TxtComentario.Size = New System.Drawing.Size(544, 20)
        Me.TxtComentario.TabIndex = 8
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TsNewStockDate})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.SecondaryStrip.Size = New System.Drawing.Size(898, 31)
        Me.SecondaryStrip.TabIndex = 2
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsNewStockDate
        '
        Me.TsNewStockDate.Image = Global.FENLEREN.Windows.My.Resources.Resources.wizard
        Me.TsNewStockDate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsNewStockDate.Name = "TsNewStockDate"
        Me.TsNewStockDate.Size = New System.Drawing.Size(176, 28)
        Me.TsNewStockDate.Text = "Generar nuevo CheckPoint"
        Me.TsNewStockDate.ToolTipText = "Genera un nuevo checkpoint para la fecha indicada"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(15, 57)
        Me.TxtCodigo.MaxLength = 4
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(69, 20)
        Me.TxtCodigo.TabIndex = 2
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(14, 41)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(40, 13)
        Me.LblCodigo.TabIndex = 1
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "Fecha"
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.Location = New System.Drawing.Point(90, 56)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(120, 21)
        Me.TxtFecha.TabIndex = 4
        '
        'TxtFechaValor
        '
        Me.TxtFechaValor.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaValor.DataBaseField = "FechaValor"
        Me.TxtFechaValor.DateValue = Nothing
        Me.TxtFechaValor.DropDownHeight = 1
        Me.TxtFechaValor.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaValor.IntegralHeight = False
        Me.TxtFechaValor.Location = New System.Drawing.Point(216, 56)
        Me.TxtFechaValor.Name = "TxtFechaValor"
        Me.TxtFechaValor.Size = New System.Drawing.Size(120, 21)
        Me.TxtFechaValor.TabIndex = 6
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(89, 40)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(82, 13)
        Me.LblFecha.TabIndex = 3
        Me.LblFecha.Text = "Fecha Creación"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaValor
        '
        Me.LblFechaValor.AutoSize = True
        Me.LblFechaValor.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaValor.Location = New System.Drawing.Point(215, 41)
        Me.LblFechaValor.Name = "LblFechaValor"
        Me.LblFechaValor.Size = New System.Drawing.Size(89, 13)
        Me.LblFechaValor.TabIndex = 5
        Me.LblFechaValor.Text = "Fecha Aplicación"
        Me.LblFechaValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LstExistencias
        '
        Me.LstExistencias.AllowRemove = False
        Me.LstExistencias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstExistencias.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClArticulo, Me.ClDescripcion, Me.ClVariante, Me.ClNombreVariante, Me.ClUbicacion, Me.ClLote, Me.ClExistencia, Me.ClPMP, Me.ClUndMedida})
        Me.LstExistencias.FullRowSelect = True
        Me.LstExistencias.HideSelection = False
        Me.LstExistencias.Location = New System.Drawing.Point(15, 104)
        Me.LstExistencias.Name = "LstExistencias"
        Me.LstExistencias.Size = New System.Drawing.Size(871, 380)
        Me.LstExistencias.TabIndex = 10
        Me.LstExistencias.UseCompatibleStateImageBehavior = False
        Me.LstExistencias.View = System.Windows.Forms.View.Details
        Me.LstExistencias.VirtualMode = True
        '
        'ClArticulo
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClArticulo, "Código del artículo")
        Me.LstExistencias.SetSortDataType(Me.ClArticulo, "String")
        Me.ClArticulo.Text = "Artículo"
        '
        'ClDescripcion
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClDescripcion, "Descripción del artículo")
        Me.LstExistencias.SetSortDataType(Me.ClDescripcion, "String")
        Me.ClDescripcion.Text = "Descripción"
        '
        'ClVariante
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClVariante, "Código de variante")
        Me.LstExistencias.SetSortDataType(Me.ClVariante, "String")
        Me.ClVariante.Text = "Variante"
        '
        'ClNombreVariante
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClNombreVariante, "Descripción de la variante")
        Me.LstExistencias.SetSortDataType(Me.ClNombreVariante, "String")
        Me.ClNombreVariante.Text = "Descripción"
        '
        'ClUbicacion
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClUbicacion, "Ubicación del artículo en almacén")
        Me.LstExistencias.SetSortDataType(Me.ClUbicacion, "String")
        Me.ClUbicacion.Text = "Ubicación"
        '
        'ClLote
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClLote, "Número de Lote o Número de serie del artículo, según el tipo de artículo")
        Me.LstExistencias.SetSortDataType(Me.ClLote, "String")
        Me.ClLote.Text = "Nº Lote / Serie"
        '
        'ClExistencia
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClExistencia, "Existencia fíxica del producto, en la fecha indicada como Fecha de Aplicación")
        Me.LstExistencias.SetSortDataType(Me.ClExistencia, "Decimal")
        Me.ClExistencia.Text = "Existencias"
        Me.ClExistencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClPMP
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClPMP, "Precio Medio Ponderado por unidad de producto, en la fecha indicada como Fecha de" & _
        " Aplicación")
        Me.LstExistencias.SetSortDataType(Me.ClPMP, "Decimal")
        Me.ClPMP.Text = "P.M.P."
        Me.ClPMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClUndMedida
        '
        Me.LstExistencias.SetHeaderToolTip(Me.ClUndMedida, "Unidad de medida en la cual se miden las existencias del artículo")
        Me.LstExistencias.SetSortDataType(Me.ClUndMedida, "String")
        Me.ClUndMedida.Text = "Und. Medida"
        '
        'LblTitulo
        '
        Me.LblTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTitulo.BackColor = System.Drawing.Color.LightGreen
        Me.LblTitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTitulo.ForeColor = System.Drawing.Color.Navy
        Me.LblTitulo.Location = New System.Drawing.Point(15, 80)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(871, 21)
        Me.LblTitulo.TabIndex = 9
        Me.LblTitulo.Text = "Existencias al final del día, en la Fecha de Aplicación"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TStockToDate
        '
        Me.TStockToDate.Fecha = New Date(2020, 12, 2, 0, 0, 0, 0)
        Me.TStockToDate.MaxIdLenght = CType(4, Byte)
        Me.TStockToDate.TableName = "StockToDate"
        '
        'FrmStockToDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(700, 400)
        Me.ClientSize = New System.Drawing.Size(898, 496)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.LstExistencias)
        Me.Controls.Add(Me.TxtFechaValor)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.TxtComentario)
        Me.Controls.Add(Me.LblFechaValor)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.LblComentario)
        Me.DB = Me.TStockToDate
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmStockToDate"
        Me.Text = "CheckPoint de existencias"
        Me.Controls.SetChildIndex(Me.LblComentario, 0)
        Me.Controls.SetChildIndex(Me.LblCodigo, 0)
        Me.Controls.SetChildIndex(Me.LblFecha, 0)
        Me.Controls.SetChildIndex(Me.LblFechaValor, 0)
        Me.Controls.SetChildIndex(Me.TxtComentario, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.TxtCodigo, 0)
        Me.Controls.SetChildIndex(Me.TxtFecha, 0)
        Me.Controls.SetChildIndex(Me.TxtFechaValor, 0)
        Me.Controls.SetChildIndex(Me.LstExistencias, 0)
        Me.Controls.SetChildIndex(Me.LblTitulo, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblComentario As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtComentario As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsNewStockDate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents TxtFechaValor As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFechaValor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LstExistencias As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents LblTitulo As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents ClArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDescripcion As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClVariante As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombreVariante As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClUbicacion As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClLote As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClExistencia As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClPMP As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClUndMedida As System.Windows.Forms.ColumnHeader
    Friend WithEvents TStockToDate As FENLEREN.Data.MainTables.StockToDate
End Class
End Namespace
