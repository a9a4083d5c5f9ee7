Namespace Maestros.Contabilidad.Inmovilizado
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Contabilidad", "Grupos de Inmovilizado")> _
Partial Class FrmGruposInmovilizado
    Inherits FENLEREN.Windows.Components.BaseWindow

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGruposInmovilizado))
    Me.TGruposInmovilizado = New FENLEREN.Data.Maestros.Contabilidad.GruposInmovilizado()
    Me.TableLayoutPF = New System.Windows.Forms.TableLayoutPanel()
    Me.lblNombreF = New FENLEREN.Windows.BaseControls.Label()
    Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
    Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TableLayoutPF.SuspendLayout()
    Me.SuspendLayout()
    '
    'TGruposInmovilizado
    '
    Me.TGruposInmovilizado.MaxIdLenght = CType(3, Byte)
    Me.TGruposInmovilizado.TableName = "GruposInmovilizado"
    '
    'TableLayoutPF
    '
    Me.TableLayoutPF.ColumnCount = 2
    Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
    Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPF.Controls.Add(Me.lblNombreF, 1, 0)
    Me.TableLayoutPF.Controls.Add(Me.IdTxt, 0, 1)
    Me.TableLayoutPF.Controls.Add(Me.LblCodigo, 0, 0)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombre, 1, 1)
    Me.TableLayoutPF.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPF.Location = New System.Drawing.Point(0, 31)
    Me.TableLayoutPF.Name = "TableLayoutPF"
    Me.TableLayoutPF.RowCount = 3
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPF.Size = New System.Drawing.Size(782, 79)
    Me.TableLayoutPF.TabIndex = 6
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
    Me.lblNombreF.Size = New System.Drawing.Size(686, 19)
    Me.lblNombreF.TabIndex = 2
    Me.lblNombreF.Text = "Nombre"
    Me.lblNombreF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'IdTxt
    '
    Me.IdTxt.AcceptsReturn = False
    Me.IdTxt.AcceptsTab = False
    Me.IdTxt.AutoCompleteCustomSource = False
    Me.IdTxt.AutoCompleteMode = False
    Me.IdTxt.AutoCompleteSource = False
    Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
    Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
    Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
    Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
    Me.IdTxt.Lines = False
    Me.IdTxt.Location = New System.Drawing.Point(3, 25)
    Me.IdTxt.MaxLength = 3
    Me.IdTxt.Name = "IdTxt"
    Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.IdTxt.ScrollBars = False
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
    Me.TxtNombre.Size = New System.Drawing.Size(686, 20)
    Me.TxtNombre.TabIndex = 3
    Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del Grupo")
    '
    'FrmGruposInmovilizado
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoScroll = True
    Me.AutoScrollMinSize = New System.Drawing.Size(300, 90)
    Me.ClientSize = New System.Drawing.Size(782, 110)
    Me.Controls.Add(Me.TableLayoutPF)
    Me.DB = Me.TGruposInmovilizado
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.IDTextBox = Me.IdTxt
    Me.Name = "FrmGruposInmovilizado"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Grupos Inmovilizado"
    Me.Controls.SetChildIndex(Me.TableLayoutPF, 0)
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TableLayoutPF.ResumeLayout(False)
    Me.TableLayoutPF.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents TGruposInmovilizado As FENLEREN.Data.Maestros.Contabilidad.GruposInmovilizado
  Friend WithEvents TableLayoutPF As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents lblNombreF As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
  Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
