Imports FENLEREN.Data.Maestros.Contabilidad

Namespace Maestros.Contabilidad.Inmovilizado
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Contabilidad", "Naturalezas de inmovilizado")> _
Partial Class frmNaturalezaInmovilizado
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
        Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem
        Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNaturalezaInmovilizado))
        Me.TableLayoutPF = New System.Windows.Forms.TableLayoutPanel
        Me.RbTipo = New Pribeza.WinForms.RadioBoxGroup
        Me.lblNombreF = New FENLEREN.Windows.BaseControls.Label
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.TNaturalezas = New FENLEREN.Data.Maestros.Contabilidad.Naturalezas
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPF.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPF
        '
        Me.TableLayoutPF.ColumnCount = 2
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPF.Controls.Add(Me.RbTipo, 1, 2)
        Me.TableLayoutPF.Controls.Add(Me.lblNombreF, 1, 0)
        Me.TableLayoutPF.Controls.Add(Me.IdTxt, 0, 1)
        Me.TableLayoutPF.Controls.Add(Me.LblCodigo, 0, 0)
        Me.TableLayoutPF.Controls.Add(Me.TxtNombre, 1, 1)
        Me.TableLayoutPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPF.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPF.Name = "TableLayoutPF"
        Me.TableLayoutPF.RowCount = 4
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPF.Size = New System.Drawing.Size(683, 120)
        Me.TableLayoutPF.TabIndex = 5
        '
        'RbTipo
        '
        Me.RbTipo.DataBaseField = "Tipo"
        Me.RbTipo.Dock = System.Windows.Forms.DockStyle.Fill
        RadioBoxGroupItem1.Enabled = True
        RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Text = "Material"
        RadioBoxGroupItem2.Enabled = True
        RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem2.Text = "Inmaterial"
        Me.RbTipo.Items.Add(RadioBoxGroupItem1)
        Me.RbTipo.Items.Add(RadioBoxGroupItem2)
        Me.RbTipo.Location = New System.Drawing.Point(93, 55)
        Me.RbTipo.Name = "RbTipo"
        Me.RbTipo.SelectedIndex = -1
        Me.RbTipo.Size = New System.Drawing.Size(587, 49)
        Me.RbTipo.TabIndex = 6
        Me.RbTipo.TabStop = False
        Me.RbTipo.Text = "Tipo "
        '
        'lblNombreF
        '
        Me.lblNombreF.AutoSize = True
        Me.lblNombreF.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombreF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombreF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombreF.Location = New System.Drawing.Point(93, 3)
        Me.lblNombreF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblNombreF.Name = "lblNombreF"
        Me.lblNombreF.Size = New System.Drawing.Size(587, 19)
        Me.lblNombreF.TabIndex = 2
        Me.lblNombreF.Text = "Nombre"
        Me.lblNombreF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = CType(False, Object)
        Me.IdTxt.AcceptsTab = CType(False, Object)
        Me.IdTxt.AutoCompleteCustomSource = CType(False, Object)
        Me.IdTxt.AutoCompleteMode = CType(False, Object)
        Me.IdTxt.AutoCompleteSource = CType(False, Object)
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = CType(False, Object)
        Me.IdTxt.Location = New System.Drawing.Point(3, 25)
        Me.IdTxt.MaxLength = 4
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = CType(False, Object)
        Me.IdTxt.Size = New System.Drawing.Size(84, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de la Naturaleza")
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 3)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(84, 19)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(93, 25)
        Me.TxtNombre.MaxLength = 50
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(587, 20)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de la Familia")
        '
        'TNaturalezas
        '
        Me.TNaturalezas.MaxIdLenght = CType(4, Byte)
        Me.TNaturalezas.TableName = "Naturalezas"
        '
        'frmNaturalezaInmovilizado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(300, 130)
        Me.ClientSize = New System.Drawing.Size(683, 151)
        Me.Controls.Add(Me.TableLayoutPF)
        Me.DB = Me.TNaturalezas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "frmNaturalezaInmovilizado"
        Me.Text = "Naturalezas de  Inmovilizado"
        Me.Controls.SetChildIndex(Me.TableLayoutPF, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPF.ResumeLayout(False)
        Me.TableLayoutPF.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPF As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNombreF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents RbTipo As Pribeza.WinForms.RadioBoxGroup
    Friend WithEvents TNaturalezas As Naturalezas
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
