Namespace Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchWindow
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                    components = Nothing
                End If
                For Each Field In FilterFields
                    CType(Field.Tag, SearchField).Dispose()
                Next
                FilterFields.Clear()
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
        Dim DataGridViewCellStyle1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataGridViewCellStyle3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataGridViewCellStyle4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchWindow))
        Me.CmdOk = New System.Windows.Forms.Button()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdBuscar = New System.Windows.Forms.Button()
        Me.MainStrip = New System.Windows.Forms.StatusStrip()
        Me.LblEstado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnMain = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdClear = New System.Windows.Forms.Button()
        Me.GrFiltros = New Pribeza.WinForms.DGV()
        Me.ClCampo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFiltro = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClSeleccion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.Lista = New Pribeza.WinForms.ListView()
        Me.MainStrip.SuspendLayout()
        CType(Me.PnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnMain.Panel1.SuspendLayout()
        Me.PnMain.Panel2.SuspendLayout()
        Me.PnMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GrFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdOk
        '
        Me.CmdOk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdOk.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdOk.Location = New System.Drawing.Point(655, 171)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(114, 34)
        Me.CmdOk.TabIndex = 2
        Me.CmdOk.Text = "Aceptar"
        Me.CmdOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'CmdSalir
        '
        Me.CmdSalir.CausesValidation = False
        Me.CmdSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdSalir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSalir.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.Location = New System.Drawing.Point(655, 211)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(114, 34)
        Me.CmdSalir.TabIndex = 3
        Me.CmdSalir.Text = "Cancelar"
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdSalir.UseVisualStyleBackColor = True
        '
        'CmdBuscar
        '
        Me.CmdBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscar.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBuscar.Location = New System.Drawing.Point(655, 131)
        Me.CmdBuscar.Name = "CmdBuscar"
        Me.CmdBuscar.Size = New System.Drawing.Size(114, 34)
        Me.CmdBuscar.TabIndex = 1
        Me.CmdBuscar.Text = "Buscar"
        Me.CmdBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdBuscar.UseVisualStyleBackColor = True
        '
        'MainStrip
        '
        Me.MainStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblEstado})
        Me.MainStrip.Location = New System.Drawing.Point(0, 589)
        Me.MainStrip.Name = "MainStrip"
        Me.MainStrip.Size = New System.Drawing.Size(784, 22)
        Me.MainStrip.TabIndex = 1
        Me.MainStrip.Text = "StatusStrip1"
        '
        'LblEstado
        '
        Me.LblEstado.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(128, 17)
        Me.LblEstado.Text = "0 Resultados en la lista."
        '
        'PnMain
        '
        Me.PnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnMain.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.PnMain.Location = New System.Drawing.Point(0, 0)
        Me.PnMain.Name = "PnMain"
        Me.PnMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'PnMain.Panel1
        '
        Me.PnMain.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.PnMain.Panel1.Padding = New System.Windows.Forms.Padding(6, 6, 6, 3)
        Me.PnMain.Panel1MinSize = 150
        '
        'PnMain.Panel2
        '
        Me.PnMain.Panel2.Controls.Add(Me.Lista)
        Me.PnMain.Panel2.Padding = New System.Windows.Forms.Padding(6, 3, 6, 6)
        Me.PnMain.Size = New System.Drawing.Size(784, 589)
        Me.PnMain.SplitterDistance = 257
        Me.PnMain.TabIndex = 0
        Me.PnMain.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmdClear, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GrFiltros, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmdSalir, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CmdBuscar, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmdOk, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(772, 248)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'CmdClear
        '
        Me.CmdClear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdClear.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdClear.Location = New System.Drawing.Point(655, 3)
        Me.CmdClear.Name = "CmdClear"
        Me.CmdClear.Size = New System.Drawing.Size(114, 34)
        Me.CmdClear.TabIndex = 4
        Me.CmdClear.Text = "Limpiar"
        Me.CmdClear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdClear.UseVisualStyleBackColor = True
        '
        'GrFiltros
        '
        Me.GrFiltros.AllowUserToAddRows = False
        Me.GrFiltros.AllowUserToCloneRow = False
        Me.GrFiltros.AllowUserToDeleteRows = False
        Me.GrFiltros.AllowUserToSort = False
        Me.GrFiltros.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.GrFiltros.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.GrFiltros.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.GrFiltros.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GrFiltros.Columns.Add(Me.ClCampo)
        Me.GrFiltros.Columns.Add(Me.ClFiltro)
        Me.GrFiltros.Columns.Add(Me.ClSeleccion)
        Me.GrFiltros.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrFiltros.DataTable = Nothing
        Me.GrFiltros.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.GrFiltros.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrFiltros.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrFiltros.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrFiltros.EditorValue = Nothing
        Me.GrFiltros.Location = New System.Drawing.Point(0, 0)
        Me.GrFiltros.Margin = New System.Windows.Forms.Padding(0, 0, 3, 3)
        Me.GrFiltros.MarkFormAsModified = True
        Me.GrFiltros.MinimumSize = New System.Drawing.Size(41, 68)
        Me.GrFiltros.Name = "GrFiltros"
        Me.GrFiltros.ReadOnly = False
        Me.GrFiltros.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsDefaultCellStyle.Font = Nothing
        Me.GrFiltros.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsEditingCellStyle.BackColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsEditingCellStyle.Font = Nothing
        Me.GrFiltros.RowsEditingCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.GrFiltros.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.TableLayoutPanel1.SetRowSpan(Me.GrFiltros, 5)
        Me.GrFiltros.Size = New System.Drawing.Size(649, 245)
        Me.GrFiltros.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.GrFiltros.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrFiltros.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.GrFiltros.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.GrFiltros.TabIndex = 0
        '
        'ClCampo
        '
        Me.ClCampo.ButtonImage = Nothing
        Me.ClCampo.ColumnTitle = "Campo"
        Me.ClCampo.DataBaseField = ""
        Me.ClCampo.DataTable = Nothing
        Me.ClCampo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCampo.DefaultCellStyle.Font = Nothing
        Me.ClCampo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCampo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCampo.FillWeight = 100
        Me.ClCampo.MaxLenght = 32767
        Me.ClCampo.Name = "ClCampo"
        Me.ClCampo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCampo.ReadOnly = True
        Me.ClCampo.RelatedForm = Nothing
        DataGridViewCellStyle1.DataTable = Nothing
        DataGridViewCellStyle1.DataValue = ""
        DataGridViewCellStyle1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle1.ShowButton = False
        Me.ClCampo.SummaryCell = DataGridViewCellStyle1
        Me.ClCampo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCampo.SummaryCellStyle.Font = Nothing
        Me.ClCampo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCampo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCampo.ToolTipText = Nothing
        Me.ClCampo.Width = 160
        '
        'ClFiltro
        '
        Me.ClFiltro.ButtonImage = Nothing
        Me.ClFiltro.ColumnTitle = "Op"
        Me.ClFiltro.DataBaseField = ""
        Me.ClFiltro.DataTable = Nothing
        Me.ClFiltro.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFiltro.DefaultCellStyle.Font = Nothing
        Me.ClFiltro.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFiltro.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFiltro.FillWeight = 100
        Me.ClFiltro.MaxLenght = 32767
        Me.ClFiltro.Name = "ClFiltro"
        Me.ClFiltro.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFiltro.ReadOnly = True
        Me.ClFiltro.RelatedForm = Nothing
        DataGridViewCellStyle3.DataTable = Nothing
        DataGridViewCellStyle3.DataValue = ""
        DataGridViewCellStyle3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle3.ShowButton = False
        Me.ClFiltro.SummaryCell = DataGridViewCellStyle3
        Me.ClFiltro.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFiltro.SummaryCellStyle.Font = Nothing
        Me.ClFiltro.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFiltro.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFiltro.ToolTipText = Nothing
        '
        'ClSeleccion
        '
        Me.ClSeleccion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClSeleccion.ButtonImage = My.Resources.Resources.search
        Me.ClSeleccion.ColumnTitle = "Filtros"
        Me.ClSeleccion.DataBaseField = ""
        Me.ClSeleccion.DataTable = Nothing
        Me.ClSeleccion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.DefaultCellStyle.Font = Nothing
        Me.ClSeleccion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSeleccion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.FillWeight = 100
        Me.ClSeleccion.MaxLenght = 32767
        Me.ClSeleccion.Name = "ClSeleccion"
        Me.ClSeleccion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClSeleccion.RelatedForm = Nothing
        DataGridViewCellStyle4.DataTable = Nothing
        DataGridViewCellStyle4.DataValue = ""
        DataGridViewCellStyle4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle4.ShowButton = False
        Me.ClSeleccion.SummaryCell = DataGridViewCellStyle4
        Me.ClSeleccion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.SummaryCellStyle.Font = Nothing
        Me.ClSeleccion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSeleccion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.ToolTipText = Nothing
        Me.ClSeleccion.Width = 387
        '
        'Lista
        '
        Me.Lista.AllowColumnReorder = True
        Me.Lista.AllowRemove = False
        Me.Lista.BackColor = System.Drawing.Color.White
        Me.Lista.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Lista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lista.FullRowSelect = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(6, 3)
        Me.Lista.MinimumSize = New System.Drawing.Size(41, 63)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(772, 319)
        Me.Lista.TabIndex = 0
        Me.Lista.TabStop = False
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'SearchWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 611)
        Me.Controls.Add(Me.PnMain)
        Me.Controls.Add(Me.MainStrip)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SearchWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.MainStrip.ResumeLayout(False)
        Me.MainStrip.PerformLayout()
        Me.PnMain.Panel1.ResumeLayout(False)
        Me.PnMain.Panel2.ResumeLayout(False)
        CType(Me.PnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnMain.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GrFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClCampo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClSeleccion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFiltro As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents MainStrip As Windows.Forms.StatusStrip
    Friend WithEvents LblEstado As Windows.Forms.ToolStripStatusLabel
    Protected WithEvents PnMain As Windows.Forms.SplitContainer
    Protected Friend WithEvents GrFiltros As WinForms.DGV
    Protected Friend WithEvents CmdSalir As Windows.Forms.Button
    Protected Friend WithEvents Lista As WinForms.ListView
    Protected Friend WithEvents CmdBuscar As Windows.Forms.Button
    Protected Friend WithEvents CmdOk As Windows.Forms.Button
    Protected Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdClear As Windows.Forms.Button
End Class
End Namespace
