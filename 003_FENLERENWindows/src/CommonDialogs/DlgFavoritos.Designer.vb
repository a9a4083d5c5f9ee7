Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFavoritos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFavoritos))
        Me.LstIconos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ImgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdOk = New System.Windows.Forms.Button()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdCustomImage = New System.Windows.Forms.Button()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LstIconos
        '
        Me.LstIconos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstIconos.HideSelection = False
        Me.LstIconos.LargeImageList = Me.ImgIconos
        Me.LstIconos.Location = New System.Drawing.Point(53, 38)
        Me.LstIconos.MultiSelect = False
        Me.LstIconos.Name = "LstIconos"
        Me.LstIconos.Size = New System.Drawing.Size(486, 224)
        Me.LstIconos.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstIconos.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.LstIconos, "Conjunto de iconos disponibles para asignar al acceso directo.")
        Me.LstIconos.UseCompatibleStateImageBehavior = False
        '
        'ImgIconos
        '
        Me.ImgIconos.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgIconos.ImageSize = New System.Drawing.Size(48, 48)
        Me.ImgIconos.TransparentColor = System.Drawing.Color.Transparent
        '
        'CmdOk
        '
        Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOk.Enabled = False
        Me.CmdOk.Location = New System.Drawing.Point(383, 268)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(75, 23)
        Me.CmdOk.TabIndex = 5
        Me.CmdOk.Text = "Aceptar"
        Me.ToolTip.SetToolTip(Me.CmdOk, "Crea el acceso directo de favoritos.")
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(464, 268)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancel.TabIndex = 6
        Me.CmdCancel.Text = "Cancelar"
        Me.ToolTip.SetToolTip(Me.CmdCancel, "Cierra el diálogo sin crear el acceso directo.")
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'TxtNombre
        '
        Me.TxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNombre.DataBaseField = Nothing
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(53, 12)
        Me.TxtNombre.MaxLength = 100
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(486, 20)
        Me.TxtNombre.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.TxtNombre, "Nombre que se le dará al acceso directo de la ventana que se desea agregar a favo" & _
        "ritos.")
        '
        'CmdCustomImage
        '
        Me.CmdCustomImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdCustomImage.Location = New System.Drawing.Point(53, 268)
        Me.CmdCustomImage.Name = "CmdCustomImage"
        Me.CmdCustomImage.Size = New System.Drawing.Size(157, 23)
        Me.CmdCustomImage.TabIndex = 4
        Me.CmdCustomImage.Text = "Usar un icono personalizado"
        Me.ToolTip.SetToolTip(Me.CmdCustomImage, "Muestra un diálogo para seleccionar una imágen como icono personalizado para el n" & _
        "uevo elemento.")
        Me.CmdCustomImage.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Icono"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(12, 16)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(35, 13)
        Me.LblNombre.TabIndex = 0
        Me.LblNombre.Text = "Título"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'DlgFavoritos
        '
        Me.AcceptButton = Me.CmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 303)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdCustomImage)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.LstIconos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblNombre)
        Me.Controls.Add(Me.TxtNombre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgFavoritos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos del acceso directo"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LstIconos As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents ImgIconos As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdCustomImage As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
End Class
End Namespace
