Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSelectEmpresa
    Inherits Pribeza.Language.LanguageForm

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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.LstEmpresas = New Pribeza.WinForms.ListView()
        Me.ClID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNif = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ChkShow = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TsDeleteEmpresa = New System.Windows.Forms.ToolStripButton()
        Me.TsAddEmpresa = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TEmpresas = New FENLEREN.Data.MainTables.Empresas()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(402, 321)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(180, 29)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'OK_Button
        '
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(84, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Aceptar"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(93, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(84, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancelar"
        '
        'LstEmpresas
        '
        Me.LstEmpresas.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.LstEmpresas.AllowRemove = False
        Me.LstEmpresas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstEmpresas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClID, Me.ClNombre, Me.ClNif})
        Me.LstEmpresas.FullRowSelect = True
        Me.LstEmpresas.HideSelection = False
        Me.LstEmpresas.Location = New System.Drawing.Point(9, 42)
        Me.LstEmpresas.Name = "LstEmpresas"
        Me.LstEmpresas.Size = New System.Drawing.Size(570, 273)
        Me.LstEmpresas.TabIndex = 0
        Me.LstEmpresas.UseCompatibleStateImageBehavior = False
        Me.LstEmpresas.View = System.Windows.Forms.View.Details
        '
        'ClID
        '
        Me.LstEmpresas.SetHeaderToolTip(Me.ClID, "")
        Me.LstEmpresas.SetSortDataType(Me.ClID, "String")
        Me.ClID.Text = "Código"
        Me.ClID.Width = 69
        '
        'ClNombre
        '
        Me.LstEmpresas.SetHeaderToolTip(Me.ClNombre, "")
        Me.LstEmpresas.SetSortDataType(Me.ClNombre, "String")
        Me.ClNombre.Text = "Empresa"
        Me.ClNombre.Width = 293
        '
        'ClNif
        '
        Me.LstEmpresas.SetHeaderToolTip(Me.ClNif, "")
        Me.LstEmpresas.SetSortDataType(Me.ClNif, "String")
        Me.ClNif.Text = "NIF"
        Me.ClNif.Width = 133
        '
        'ChkShow
        '
        Me.ChkShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkShow.AutoSize = True
        Me.ChkShow.Checked = True
        Me.ChkShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkShow.Location = New System.Drawing.Point(9, 328)
        Me.ChkShow.Name = "ChkShow"
        Me.ChkShow.Size = New System.Drawing.Size(164, 17)
        Me.ChkShow.TabIndex = 1
        Me.ChkShow.Text = "Mostrar esta ventana al inicio"
        Me.ChkShow.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsDeleteEmpresa, Me.TsAddEmpresa})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 2)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(570, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TsDeleteEmpresa
        '
        Me.TsDeleteEmpresa.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsDeleteEmpresa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDeleteEmpresa.Enabled = False
        Me.TsDeleteEmpresa.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.TsDeleteEmpresa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDeleteEmpresa.Name = "TsDeleteEmpresa"
        Me.TsDeleteEmpresa.Size = New System.Drawing.Size(23, 22)
        Me.TsDeleteEmpresa.Text = "Borrar la empresa seleccionada"
        '
        'TsAddEmpresa
        '
        Me.TsAddEmpresa.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsAddEmpresa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAddEmpresa.Image = Global.FENLEREN.Windows.My.Resources.Resources.Edit_Add
        Me.TsAddEmpresa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAddEmpresa.Name = "TsAddEmpresa"
        Me.TsAddEmpresa.Size = New System.Drawing.Size(23, 22)
        Me.TsAddEmpresa.Text = "Crear una nueva empresa"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(9, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 27)
        Me.Panel1.TabIndex = 4
        '
        'TEmpresas
        '
        Me.TEmpresas.Exporta_Empresa = ""
        Me.TEmpresas.MaxIdLenght = CType(3, Byte)
        Me.TEmpresas.QuickMaxRegisters = CType(30, Short)
        Me.TEmpresas.TableName = "Empresas"
        '
        'DlgSelectEmpresa
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(594, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ChkShow)
        Me.Controls.Add(Me.LstEmpresas)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgSelectEmpresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selección de empresa"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents LstEmpresas As Pribeza.WinForms.ListView
    Friend WithEvents ClID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNif As System.Windows.Forms.ColumnHeader
    Friend WithEvents ChkShow As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TsDeleteEmpresa As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsAddEmpresa As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TEmpresas As FENLEREN.Data.MainTables.Empresas
End Class
End Namespace
