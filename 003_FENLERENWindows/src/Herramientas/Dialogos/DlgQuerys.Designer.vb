Namespace Herramientas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgQuerys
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgQuerys))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDataSet = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtQuery = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbTipoDocumento = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.ChkDeshabilitado = New System.Windows.Forms.CheckBox()
        Me.TlPrincipal = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdOk = New System.Windows.Forms.Button()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDataSet = New FENLEREN.Windows.BaseControls.Label()
        Me.LblQuery = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoDocumento = New FENLEREN.Windows.BaseControls.Label()
        Me.TQuerys = New FENLEREN.Data.Maestros.Otros.Querys()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlPrincipal.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = Nothing
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(3, 23)
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(391, 20)
        Me.TxtNombre.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TxtNombre, "Nombre Utilizado para Identificar la Query más facilmente desde este editor (Solo" & _
        " Informativo)")
        '
        'TxtDataSet
        '
        Me.TxtDataSet.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDataSet.DataBaseField = Nothing
        Me.TxtDataSet.DataBaseValue = ""
        Me.TxtDataSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDataSet.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDataSet.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDataSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDataSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDataSet.IsRequired = True
        Me.TxtDataSet.Location = New System.Drawing.Point(400, 23)
        Me.TxtDataSet.Name = "TxtDataSet"
        Me.TxtDataSet.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDataSet.RelatedForm = Nothing
        Me.TxtDataSet.RelatedTable = Nothing
        Me.TxtDataSet.Size = New System.Drawing.Size(391, 20)
        Me.TxtDataSet.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.TxtDataSet, "Identificador del DataSet (Debe ser el mismo que se usa en la plantila)")
        '
        'TxtQuery
        '
        Me.TxtQuery.BackColor = System.Drawing.SystemColors.Control
        Me.TlPrincipal.SetColumnSpan(Me.TxtQuery, 2)
        Me.TxtQuery.DataBaseField = Nothing
        Me.TxtQuery.DataBaseValue = ""
        Me.TxtQuery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtQuery.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtQuery.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQuery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtQuery.IsRequired = True
        Me.TxtQuery.Location = New System.Drawing.Point(3, 67)
        Me.TxtQuery.Multiline = True
        Me.TxtQuery.Name = "TxtQuery"
        Me.TxtQuery.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtQuery.RelatedForm = Nothing
        Me.TxtQuery.RelatedTable = Nothing
        Me.TxtQuery.Size = New System.Drawing.Size(788, 309)
        Me.TxtQuery.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.TxtQuery, "Query usada para enlazar a la plantilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Varia" & _
                "bles de ayuda:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{0} = Empresa actual" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "@IDS = Todas las IDS que se envia" & _
                "n al informe")
        '
        'CmbTipoDocumento
        '
        Me.CmbTipoDocumento.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoDocumento.ContentType = Global.Pribeza.WinForms.DbContentType.String
        Me.CmbTipoDocumento.DataBaseField = Nothing
        Me.CmbTipoDocumento.DataBaseValue = ""
        Me.CmbTipoDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoDocumento.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoDocumento.Location = New System.Drawing.Point(3, 402)
        Me.CmbTipoDocumento.Name = "CmbTipoDocumento"
        Me.CmbTipoDocumento.RelatedForm = Nothing
        Me.CmbTipoDocumento.Size = New System.Drawing.Size(391, 21)
        Me.CmbTipoDocumento.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.CmbTipoDocumento, "Tipo de documento")
        '
        'ChkDeshabilitado
        '
        Me.ChkDeshabilitado.AutoSize = True
        Me.ChkDeshabilitado.Location = New System.Drawing.Point(400, 402)
        Me.ChkDeshabilitado.Name = "ChkDeshabilitado"
        Me.ChkDeshabilitado.Size = New System.Drawing.Size(90, 17)
        Me.ChkDeshabilitado.TabIndex = 17
        Me.ChkDeshabilitado.Text = "Deshabilitado"
        Me.ToolTip1.SetToolTip(Me.ChkDeshabilitado, "Si está deshabilitado no se usará al cacular el Report")
        Me.ChkDeshabilitado.UseVisualStyleBackColor = True
        '
        'TlPrincipal
        '
        Me.TlPrincipal.ColumnCount = 2
        Me.TlPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlPrincipal.Controls.Add(Me.TableLayoutPanel1, 1, 6)
        Me.TlPrincipal.Controls.Add(Me.LblNombre, 0, 0)
        Me.TlPrincipal.Controls.Add(Me.LblDataSet, 1, 0)
        Me.TlPrincipal.Controls.Add(Me.TxtNombre, 0, 1)
        Me.TlPrincipal.Controls.Add(Me.TxtDataSet, 1, 1)
        Me.TlPrincipal.Controls.Add(Me.LblQuery, 0, 2)
        Me.TlPrincipal.Controls.Add(Me.TxtQuery, 0, 3)
        Me.TlPrincipal.Controls.Add(Me.LblTipoDocumento, 0, 4)
        Me.TlPrincipal.Controls.Add(Me.CmbTipoDocumento, 0, 5)
        Me.TlPrincipal.Controls.Add(Me.ChkDeshabilitado, 1, 5)
        Me.TlPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.TlPrincipal.Name = "TlPrincipal"
        Me.TlPrincipal.RowCount = 7
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlPrincipal.Size = New System.Drawing.Size(794, 453)
        Me.TlPrincipal.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmdCancel, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmdOk, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(400, 426)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(391, 24)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'CmdCancel
        '
        Me.CmdCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCancel.Location = New System.Drawing.Point(291, 0)
        Me.CmdCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(100, 24)
        Me.CmdCancel.TabIndex = 6
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdOk
        '
        Me.CmdOk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdOk.Location = New System.Drawing.Point(191, 0)
        Me.CmdOk.Margin = New System.Windows.Forms.Padding(0)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(100, 24)
        Me.CmdOk.TabIndex = 5
        Me.CmdOk.Text = "Aceptar"
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(391, 20)
        Me.LblNombre.TabIndex = 8
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDataSet
        '
        Me.LblDataSet.AutoSize = True
        Me.LblDataSet.BackColor = System.Drawing.SystemColors.Control
        Me.LblDataSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDataSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDataSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDataSet.Location = New System.Drawing.Point(400, 0)
        Me.LblDataSet.Name = "LblDataSet"
        Me.LblDataSet.Size = New System.Drawing.Size(391, 20)
        Me.LblDataSet.TabIndex = 9
        Me.LblDataSet.Text = "DataSet"
        Me.LblDataSet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblQuery
        '
        Me.LblQuery.AutoSize = True
        Me.LblQuery.BackColor = System.Drawing.SystemColors.Control
        Me.TlPrincipal.SetColumnSpan(Me.LblQuery, 2)
        Me.LblQuery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQuery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblQuery.Location = New System.Drawing.Point(3, 44)
        Me.LblQuery.Name = "LblQuery"
        Me.LblQuery.Size = New System.Drawing.Size(788, 20)
        Me.LblQuery.TabIndex = 12
        Me.LblQuery.Text = "Query"
        Me.LblQuery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoDocumento
        '
        Me.LblTipoDocumento.AutoSize = True
        Me.LblTipoDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoDocumento.Location = New System.Drawing.Point(3, 379)
        Me.LblTipoDocumento.Name = "LblTipoDocumento"
        Me.LblTipoDocumento.Size = New System.Drawing.Size(391, 20)
        Me.LblTipoDocumento.TabIndex = 14
        Me.LblTipoDocumento.Text = "Tipo Documento"
        Me.LblTipoDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TQuerys
        '
        Me.TQuerys.MaxIdLenght = CType(6, Byte)
        Me.TQuerys.TableName = "Querys"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'DlgQuerys
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 453)
        Me.Controls.Add(Me.TlPrincipal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(810, 492)
        Me.Name = "DlgQuerys"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Definicion de querys"
        Me.TlPrincipal.ResumeLayout(False)
        Me.TlPrincipal.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TlPrincipal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDataSet As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtDataSet As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblQuery As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtQuery As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTipoDocumento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoDocumento As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents ChkDeshabilitado As System.Windows.Forms.CheckBox
    Friend WithEvents TQuerys As FENLEREN.Data.Maestros.Otros.Querys
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
End Class
End Namespace
