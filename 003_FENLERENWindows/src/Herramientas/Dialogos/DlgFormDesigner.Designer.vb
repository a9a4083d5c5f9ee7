Namespace Herramientas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFormDesigner(Of FormType)
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Me.PcbWindow = New System.Windows.Forms.PictureBox()
        Me.MainSplitter = New System.Windows.Forms.SplitContainer()
        Me.PropertySplitter = New System.Windows.Forms.SplitContainer()
        Me.DgvPropiedades = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClNombre = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClPadre = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClValor = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.CmbSelectedItem = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtFieldData = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TPermisos = New FENLEREN.Data.MainTables.Permisos()
        Me.MainStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.LblGroupLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblGroupID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblGroupName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblUserLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblUserID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblCompanyLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblCompanyID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblCompanyName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblRelleno = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblClose = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.PcbWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplitter.Panel1.SuspendLayout()
        Me.MainSplitter.Panel2.SuspendLayout()
        Me.MainSplitter.SuspendLayout()
        CType(Me.PropertySplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PropertySplitter.Panel1.SuspendLayout()
        Me.PropertySplitter.Panel2.SuspendLayout()
        Me.PropertySplitter.SuspendLayout()
        CType(Me.DgvPropiedades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainStatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'PcbWindow
        '
        Me.PcbWindow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PcbWindow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PcbWindow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PcbWindow.Location = New System.Drawing.Point(12, 12)
        Me.PcbWindow.Name = "PcbWindow"
        Me.PcbWindow.Size = New System.Drawing.Size(701, 601)
        Me.PcbWindow.TabIndex = 1
        Me.PcbWindow.TabStop = False
        '
        'MainSplitter
        '
        Me.MainSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.MainSplitter.Location = New System.Drawing.Point(0, 0)
        Me.MainSplitter.Name = "MainSplitter"
        '
        'MainSplitter.Panel1
        '
        Me.MainSplitter.Panel1.BackColor = System.Drawing.Color.Silver
        Me.MainSplitter.Panel1.Controls.Add(Me.PcbWindow)
        '
        'MainSplitter.Panel2
        '
        Me.MainSplitter.Panel2.Controls.Add(Me.PropertySplitter)
        Me.MainSplitter.Size = New System.Drawing.Size(1005, 625)
        Me.MainSplitter.SplitterDistance = 726
        Me.MainSplitter.TabIndex = 3
        '
        'PropertySplitter
        '
        Me.PropertySplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertySplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.PropertySplitter.Location = New System.Drawing.Point(0, 0)
        Me.PropertySplitter.Name = "PropertySplitter"
        Me.PropertySplitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'PropertySplitter.Panel1
        '
        Me.PropertySplitter.Panel1.Controls.Add(Me.DgvPropiedades)
        Me.PropertySplitter.Panel1.Controls.Add(Me.CmbSelectedItem)
        '
        'PropertySplitter.Panel2
        '
        Me.PropertySplitter.Panel2.Controls.Add(Me.TxtFieldData)
        Me.PropertySplitter.Size = New System.Drawing.Size(275, 625)
        Me.PropertySplitter.SplitterDistance = 404
        Me.PropertySplitter.TabIndex = 4
        '
        'DgvPropiedades
        '
        Me.DgvPropiedades.AllowUserToAddRows = False
        Me.DgvPropiedades.AllowUserToDeleteRows = False
        Me.DgvPropiedades.AllowUserToSort = False
        Me.DgvPropiedades.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPropiedades.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Underline
        Me.DgvPropiedades.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvPropiedades.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPropiedades.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPropiedades.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvPropiedades.Columns.Add(Me.ClNombre)
        Me.DgvPropiedades.Columns.Add(Me.ClPadre)
        Me.DgvPropiedades.Columns.Add(Me.ClValor)
        Me.DgvPropiedades.DataTable = Nothing
        Me.DgvPropiedades.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPropiedades.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Underline
        Me.DgvPropiedades.DefaultCellStyle.Font = Nothing
        Me.DgvPropiedades.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPropiedades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPropiedades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPropiedades.EditorValue = Nothing
        Me.DgvPropiedades.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPropiedades.Location = New System.Drawing.Point(0, 21)
        Me.DgvPropiedades.MarkFormAsModified = True
        Me.DgvPropiedades.Name = "DgvPropiedades"
        Me.DgvPropiedades.ReadOnly = False
        Me.DgvPropiedades.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPropiedades.RowsDefaultCellStyle.Font = Nothing
        Me.DgvPropiedades.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPropiedades.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPropiedades.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPropiedades.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Char
        Me.DgvPropiedades.RowsEditingCellStyle.Font = Nothing
        Me.DgvPropiedades.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPropiedades.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPropiedades.Size = New System.Drawing.Size(275, 383)
        Me.DgvPropiedades.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvPropiedades.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPropiedades.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvPropiedades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPropiedades.TabIndex = 2
        '
        'ClNombre
        '
        Me.ClNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClNombre.ButtonImage = Nothing
        Me.ClNombre.ColumnTitle = "Propiedad"
        Me.ClNombre.DataBaseField = Nothing
        Me.ClNombre.DataTable = Nothing
        Me.ClNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombre.DefaultCellStyle.Font = Nothing
        Me.ClNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombre.FillWeight = CType(100, Byte)
        Me.ClNombre.Name = "ClNombre"
        Me.ClNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombre.ReadOnly = True
        Me.ClNombre.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClNombre.SummaryCell = DGVTextBoxCell1
        Me.ClNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombre.SummaryCellStyle.Font = Nothing
        Me.ClNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombre.ToolTipText = "Indica el nombre de la propiedad que se va a modificar"
        Me.ClNombre.Width = 91
        '
        'ClPadre
        '
        Me.ClPadre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClPadre.ButtonImage = Nothing
        Me.ClPadre.ColumnTitle = "Por Defecto"
        Me.ClPadre.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.ClPadre.DataBaseField = Nothing
        Me.ClPadre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPadre.DefaultCellStyle.Font = Nothing
        Me.ClPadre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPadre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPadre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClPadre.FillWeight = CType(100, Byte)
        Me.ClPadre.Name = "ClPadre"
        Me.ClPadre.ReadOnly = True
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClPadre.SummaryCell = DGVComboBoxCell1
        Me.ClPadre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPadre.SummaryCellStyle.Font = Nothing
        Me.ClPadre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPadre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPadre.ToolTipText = Nothing
        Me.ClPadre.Width = 91
        '
        'ClValor
        '
        Me.ClValor.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClValor.ButtonImage = Nothing
        Me.ClValor.ColumnTitle = "Valor"
        Me.ClValor.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.ClValor.DataBaseField = Nothing
        Me.ClValor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClValor.DefaultCellStyle.Font = Nothing
        Me.ClValor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClValor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClValor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClValor.FillWeight = CType(100, Byte)
        Me.ClValor.Name = "ClValor"
        DGVComboBoxCell2.DataValue = ""
        DGVComboBoxCell2.ShowButton = False
        Me.ClValor.SummaryCell = DGVComboBoxCell2
        Me.ClValor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClValor.SummaryCellStyle.Font = Nothing
        Me.ClValor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClValor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClValor.ToolTipText = "Permite seleccionar distintos valores para la propiedad indicada." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no selecciona nada aplica el v" & _
    "alor por defecto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para borrar el valor introducido use la tecla suprimir."
        Me.ClValor.Width = 91
        '
        'CmbSelectedItem
        '
        Me.CmbSelectedItem.BackColor = System.Drawing.Color.Empty
        Me.CmbSelectedItem.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbSelectedItem.DataBaseField = Nothing
        Me.CmbSelectedItem.DataBaseValue = ""
        Me.CmbSelectedItem.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmbSelectedItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSelectedItem.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbSelectedItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSelectedItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbSelectedItem.Location = New System.Drawing.Point(0, 0)
        Me.CmbSelectedItem.Name = "CmbSelectedItem"
        Me.CmbSelectedItem.RelatedForm = Nothing
        Me.CmbSelectedItem.Size = New System.Drawing.Size(275, 21)
        Me.CmbSelectedItem.Sorted = True
        Me.CmbSelectedItem.TabIndex = 3
        '
        'TxtFieldData
        '
        Me.TxtFieldData.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFieldData.DataBaseField = Nothing
        Me.TxtFieldData.DataBaseValue = ""
        Me.TxtFieldData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFieldData.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFieldData.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFieldData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFieldData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFieldData.Location = New System.Drawing.Point(0, 0)
        Me.TxtFieldData.Multiline = True
        Me.TxtFieldData.Name = "TxtFieldData"
        Me.TxtFieldData.ReadOnly = True
        Me.TxtFieldData.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFieldData.RelatedForm = Nothing
        Me.TxtFieldData.RelatedTable = Nothing
        Me.TxtFieldData.Size = New System.Drawing.Size(275, 217)
        Me.TxtFieldData.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFieldData, "Muestra información sobre el campo seleccionado")
        '
        'TPermisos
        '
        Me.TPermisos.MaxIdLenght = CType(6, Byte)
        Me.TPermisos.TableName = "Permisos"
        '
        'MainStatusStrip
        '
        Me.MainStatusStrip.BackColor = System.Drawing.SystemColors.Control
        Me.MainStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblGroupLabel, Me.LblGroupID, Me.LblGroupName, Me.LblUserLabel, Me.LblUserID, Me.LblUserName, Me.LblCompanyLabel, Me.LblCompanyID, Me.LblCompanyName, Me.LblRelleno, Me.LblClose})
        Me.MainStatusStrip.Location = New System.Drawing.Point(0, 625)
        Me.MainStatusStrip.Name = "MainStatusStrip"
        Me.MainStatusStrip.Size = New System.Drawing.Size(1005, 24)
        Me.MainStatusStrip.TabIndex = 3
        Me.MainStatusStrip.Text = "StatusStrip1"
        '
        'LblGroupLabel
        '
        Me.LblGroupLabel.BackColor = System.Drawing.SystemColors.Control
        Me.LblGroupLabel.Name = "LblGroupLabel"
        Me.LblGroupLabel.Size = New System.Drawing.Size(43, 19)
        Me.LblGroupLabel.Text = "Grupo:"
        '
        'LblGroupID
        '
        Me.LblGroupID.BackColor = System.Drawing.SystemColors.Control
        Me.LblGroupID.Name = "LblGroupID"
        Me.LblGroupID.Size = New System.Drawing.Size(25, 19)
        Me.LblGroupID.Text = "001"
        '
        'LblGroupName
        '
        Me.LblGroupName.BackColor = System.Drawing.SystemColors.Control
        Me.LblGroupName.Name = "LblGroupName"
        Me.LblGroupName.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LblGroupName.Size = New System.Drawing.Size(161, 19)
        Me.LblGroupName.Text = "Administradores del sistema"
        '
        'LblUserLabel
        '
        Me.LblUserLabel.BackColor = System.Drawing.SystemColors.Control
        Me.LblUserLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.LblUserLabel.Name = "LblUserLabel"
        Me.LblUserLabel.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblUserLabel.Size = New System.Drawing.Size(59, 19)
        Me.LblUserLabel.Text = "Usuario:"
        '
        'LblUserID
        '
        Me.LblUserID.BackColor = System.Drawing.SystemColors.Control
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(46, 19)
        Me.LblUserID.Text = "ADMIN"
        '
        'LblUserName
        '
        Me.LblUserName.BackColor = System.Drawing.SystemColors.Control
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Size = New System.Drawing.Size(145, 19)
        Me.LblUserName.Text = "Administrador del sistema"
        '
        'LblCompanyLabel
        '
        Me.LblCompanyLabel.BackColor = System.Drawing.SystemColors.Control
        Me.LblCompanyLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.LblCompanyLabel.Name = "LblCompanyLabel"
        Me.LblCompanyLabel.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblCompanyLabel.Size = New System.Drawing.Size(64, 19)
        Me.LblCompanyLabel.Text = "Empresa:"
        '
        'LblCompanyID
        '
        Me.LblCompanyID.BackColor = System.Drawing.SystemColors.Control
        Me.LblCompanyID.Name = "LblCompanyID"
        Me.LblCompanyID.Size = New System.Drawing.Size(25, 19)
        Me.LblCompanyID.Text = "001"
        '
        'LblCompanyName
        '
        Me.LblCompanyName.BackColor = System.Drawing.SystemColors.Control
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(101, 19)
        Me.LblCompanyName.Text = "Suministros Modelo"
        '
        'LblRelleno
        '
        Me.LblRelleno.Name = "LblRelleno"
        Me.LblRelleno.Size = New System.Drawing.Size(206, 19)
        Me.LblRelleno.Spring = True
        '
        'LblClose
        '
        Me.LblClose.IsLink = True
        Me.LblClose.Name = "LblClose"
        Me.LblClose.Size = New System.Drawing.Size(84, 19)
        Me.LblClose.Text = "Cerrar Ventana"
        '
        'DlgFormDesigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1005, 649)
        Me.Controls.Add(Me.MainSplitter)
        Me.Controls.Add(Me.MainStatusStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgFormDesigner"
        Me.Text = "Editor de permisos de grupo/usuario"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PcbWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplitter.Panel1.ResumeLayout(False)
        Me.MainSplitter.Panel2.ResumeLayout(False)
        CType(Me.MainSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplitter.ResumeLayout(False)
        Me.PropertySplitter.Panel1.ResumeLayout(False)
        Me.PropertySplitter.Panel2.ResumeLayout(False)
        Me.PropertySplitter.Panel2.PerformLayout()
        CType(Me.PropertySplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PropertySplitter.ResumeLayout(False)
        CType(Me.DgvPropiedades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainStatusStrip.ResumeLayout(False)
        Me.MainStatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PcbWindow As System.Windows.Forms.PictureBox
    Friend WithEvents DgvPropiedades As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClNombre As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClValor As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents MainSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents PropertySplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents TxtFieldData As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents CmbSelectedItem As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents ClPadre As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents TPermisos As FENLEREN.Data.MainTables.Permisos
    Friend WithEvents MainStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents LblGroupLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblGroupID As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblGroupName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblUserLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblUserID As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblUserName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblCompanyLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblCompanyID As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblCompanyName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblRelleno As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblClose As System.Windows.Forms.ToolStripStatusLabel
End Class
End Namespace
