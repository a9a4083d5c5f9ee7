Namespace Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindWindow
    Inherits System.Windows.Forms.Form

    'Descartar invalidaciones de Dispose para limpiar la lista de componentes.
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
        Dim ClSeleccionCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ClFiltroCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ClSeleccionCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FindWindow))
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdBuscar = New System.Windows.Forms.Button()
        Me.GrFiltros = New Pribeza.WinForms.DGV()
        Me.ClCampo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFiltro = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClSeleccion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CmdClear = New System.Windows.Forms.Button()
        CType(Me.GrFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdSalir
        '
        Me.CmdSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSalir.CausesValidation = False
        Me.CmdSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdSalir.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.Location = New System.Drawing.Point(558, 409)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(133, 40)
        Me.CmdSalir.TabIndex = 2
        Me.CmdSalir.Text = "Cancelar"
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdSalir.UseVisualStyleBackColor = True
        '
        'CmdBuscar
        '
        Me.CmdBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdBuscar.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBuscar.Location = New System.Drawing.Point(558, 363)
        Me.CmdBuscar.Name = "CmdBuscar"
        Me.CmdBuscar.Size = New System.Drawing.Size(133, 40)
        Me.CmdBuscar.TabIndex = 1
        Me.CmdBuscar.Text = "Aceptar"
        Me.CmdBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdBuscar.UseVisualStyleBackColor = True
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
        Me.GrFiltros.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.GrFiltros.EditorValue = Nothing
        Me.GrFiltros.Location = New System.Drawing.Point(12, 12)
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
        Me.GrFiltros.Size = New System.Drawing.Size(540, 437)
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
        ClSeleccionCell1.DataTable = Nothing
        ClSeleccionCell1.DataValue = ""
        ClSeleccionCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClSeleccionCell1.ShowButton = False
        Me.ClCampo.SummaryCell = ClSeleccionCell1
        Me.ClCampo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCampo.SummaryCellStyle.Font = Nothing
        Me.ClCampo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCampo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCampo.ToolTipText = Nothing
        Me.ClCampo.Width = 150
        '
        'ClFiltro
        '
        Me.ClFiltro.ButtonImage = My.Resources.Resources.search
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
        ClFiltroCell2.DataTable = Nothing
        ClFiltroCell2.DataValue = ""
        ClFiltroCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClFiltroCell2.ShowButton = False
        Me.ClFiltro.SummaryCell = ClFiltroCell2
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
        ClSeleccionCell.DataTable = Nothing
        ClSeleccionCell.DataValue = ""
        ClSeleccionCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClSeleccionCell.ShowButton = False
        Me.ClSeleccion.SummaryCell = ClSeleccionCell
        Me.ClSeleccion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.SummaryCellStyle.Font = Nothing
        Me.ClSeleccion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSeleccion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSeleccion.ToolTipText = Nothing
        Me.ClSeleccion.Width = 288
        '
        'CmdClear
        '
        Me.CmdClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdClear.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdClear.Location = New System.Drawing.Point(558, 12)
        Me.CmdClear.Name = "CmdClear"
        Me.CmdClear.Size = New System.Drawing.Size(133, 40)
        Me.CmdClear.TabIndex = 3
        Me.CmdClear.Text = "Limpiar"
        Me.CmdClear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdClear.UseVisualStyleBackColor = True
        '
        'FindWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 461)
        Me.Controls.Add(Me.CmdSalir)
        Me.Controls.Add(Me.CmdClear)
        Me.Controls.Add(Me.CmdBuscar)
        Me.Controls.Add(Me.GrFiltros)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FindWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.GrFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ClCampo As WinForms.DGVTextBoxColumn
    Friend WithEvents ClFiltro As WinForms.DGVTextBoxColumn
    Protected WithEvents CmdSalir As Button
    Protected WithEvents CmdBuscar As Button
    Protected Friend WithEvents GrFiltros As WinForms.DGV
    Friend WithEvents ClSeleccion As WinForms.DGVTextBoxColumn
    Protected WithEvents CmdClear As Button
End Class
End Namespace
