Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGruposUsuario
    Inherits Components.BaseWindow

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGruposUsuario))
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtId = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
        Me.ChkBlocked = New Pribeza.WinForms.CheckBox
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.TGrupos = New FENLEREN.Data.MainTables.GruposUsuarios
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
        Me.TsSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.TsSecurity = New System.Windows.Forms.ToolStripButton
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(12, 48)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(40, 13)
        Me.LblCodigo.TabIndex = 1
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtId
        '
        Me.TxtId.AcceptsReturn = CType(False, Object)
        Me.TxtId.AcceptsTab = CType(False, Object)
        Me.TxtId.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtId.AutoCompleteMode = CType(False, Object)
        Me.TxtId.AutoCompleteSource = CType(False, Object)
        Me.TxtId.BackColor = System.Drawing.SystemColors.Window
        Me.TxtId.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.TxtId.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtId.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtId.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtId.Lines = CType(False, Object)
        Me.TxtId.Location = New System.Drawing.Point(12, 64)
        Me.TxtId.MaxLength = 3
        Me.TxtId.Name = "TxtId"
        Me.TxtId.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtId.ScrollBars = CType(False, Object)
        Me.TxtId.Size = New System.Drawing.Size(100, 20)
        Me.TxtId.TabIndex = 2
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(115, 48)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(63, 13)
        Me.LblNombre.TabIndex = 3
        Me.LblNombre.Text = "Descripción"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkBlocked
        '
        Me.ChkBlocked.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkBlocked.AutoSize = True
        Me.ChkBlocked.DataBaseField = "Bloqueado"
        Me.ChkBlocked.DataBaseValue = CType(False, Object)
        Me.ChkBlocked.Location = New System.Drawing.Point(481, 67)
        Me.ChkBlocked.Name = "ChkBlocked"
        Me.ChkBlocked.Size = New System.Drawing.Size(116, 17)
        Me.ChkBlocked.TabIndex = 5
        Me.ChkBlocked.TabStop = False
        Me.ChkBlocked.Text = "Acceso Bloqueado"
        Me.MainToolTip.SetToolTip(Me.ChkBlocked, "Si se marca esta casilla se impide el acceso a la aplicación" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a todos l" & _
                "os usuarios integrantes de este grupo.")
        Me.ChkBlocked.UseVisualStyleBackColor = True
        '
        'TxtNombre
        '
        Me.TxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(118, 64)
        Me.TxtNombre.MaxLength = 40
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(357, 20)
        Me.TxtNombre.TabIndex = 4
        '
        'TGrupos
        '
        Me.TGrupos.MaxIdLenght = CType(3, Byte)
        Me.TGrupos.TableName = "UserGroups"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsSeparator, Me.TsSecurity})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 39)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(584, 25)
        Me.SecondaryStrip.TabIndex = 5
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'TsSeparator
        '
        Me.TsSeparator.Name = "TsSeparator"
        Me.TsSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'TsSecurity
        '
        Me.TsSecurity.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsSecurity.Image = Global.FENLEREN.Windows.My.Resources.Resources.Key_Edit
        Me.TsSecurity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSecurity.Name = "TsSecurity"
        Me.TsSecurity.Size = New System.Drawing.Size(23, 22)
        Me.TsSecurity.Text = "ToolStripButton1"
        Me.TsSecurity.ToolTipText = "Configurar seguridad del grupo"
        '
        'FrmGruposUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 95)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.ChkBlocked)
        Me.Controls.Add(Me.TxtNombre)
        Me.Controls.Add(Me.TxtId)
        Me.Controls.Add(Me.LblNombre)
        Me.Controls.Add(Me.LblCodigo)
        Me.DB = Me.TGrupos
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtId
        Me.MinimumSize = New System.Drawing.Size(500, 125)
        Me.Name = "FrmGruposUsuario"
        Me.Text = "Definición de grupos de usuarios"
        Me.Controls.SetChildIndex(Me.LblCodigo, 0)
        Me.Controls.SetChildIndex(Me.LblNombre, 0)
        Me.Controls.SetChildIndex(Me.TxtId, 0)
        Me.Controls.SetChildIndex(Me.TxtNombre, 0)
        Me.Controls.SetChildIndex(Me.ChkBlocked, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtId As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents ChkBlocked As Pribeza.WinForms.CheckBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TGrupos As FENLEREN.Data.MainTables.GruposUsuarios
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsSecurity As System.Windows.Forms.ToolStripButton
End Class
End Namespace
