Namespace Movimientos.Ventas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSignForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSignForm))
        Me.StripLista = New System.Windows.Forms.ToolStrip()
        Me.TsCancelar = New System.Windows.Forms.ToolStripButton()
        Me.TsCapturaFirma = New System.Windows.Forms.ToolStripButton()
        Me.TsBorrarFirma = New System.Windows.Forms.ToolStripButton()
        Me.TsAceptar = New System.Windows.Forms.ToolStripButton()
        Me.TxtFirma = New System.Windows.Forms.PictureBox()
        Me.TFirmaDigital = New FENLEREN.Data.Movimientos.Almacen.FirmaDigital()
        Me.lblDni = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDni = New FENLEREN.Windows.BaseControls.TextBox()
        Me.lblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.lblHora = New FENLEREN.Windows.BaseControls.Label()
        Me.lblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtHora = New Pribeza.WinForms.HourBox()
        Me.StripLista.SuspendLayout()
        CType(Me.TxtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StripLista
        '
        Me.StripLista.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.StripLista.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StripLista.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsCancelar, Me.TsCapturaFirma, Me.TsBorrarFirma, Me.TsAceptar})
        Me.StripLista.Location = New System.Drawing.Point(0, 0)
        Me.StripLista.Name = "StripLista"
        Me.StripLista.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.StripLista.Size = New System.Drawing.Size(539, 31)
        Me.StripLista.TabIndex = 0
        Me.StripLista.Text = "Barra Tareas"
        '
        'TsCancelar
        '
        Me.TsCancelar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsCancelar.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.TsCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsCancelar.Name = "TsCancelar"
        Me.TsCancelar.Size = New System.Drawing.Size(81, 28)
        Me.TsCancelar.Text = "Cancelar"
        Me.TsCancelar.ToolTipText = "Cancela los cambios realizados (ESC)"
        '
        'TsCapturaFirma
        '
        Me.TsCapturaFirma.Image = CType(resources.GetObject("TsCapturaFirma.Image"), System.Drawing.Image)
        Me.TsCapturaFirma.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsCapturaFirma.Name = "TsCapturaFirma"
        Me.TsCapturaFirma.Size = New System.Drawing.Size(112, 28)
        Me.TsCapturaFirma.Text = "Capturar firma"
        Me.TsCapturaFirma.ToolTipText = "Capturar la firma (F2)"
        '
        'TsBorrarFirma
        '
        Me.TsBorrarFirma.Image = CType(resources.GetObject("TsBorrarFirma.Image"), System.Drawing.Image)
        Me.TsBorrarFirma.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBorrarFirma.Name = "TsBorrarFirma"
        Me.TsBorrarFirma.Size = New System.Drawing.Size(67, 28)
        Me.TsBorrarFirma.Text = "Borrar"
        Me.TsBorrarFirma.ToolTipText = "Borrar firma (F4)"
        '
        'TsAceptar
        '
        Me.TsAceptar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsAceptar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Save
        Me.TsAceptar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAceptar.Name = "TsAceptar"
        Me.TsAceptar.Size = New System.Drawing.Size(77, 28)
        Me.TsAceptar.Text = "Guardar"
        Me.TsAceptar.ToolTipText = "Guarda los cambios (F5)"
        '
        'TxtFirma
        '
        Me.TxtFirma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxtFirma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFirma.Location = New System.Drawing.Point(15, 113)
        Me.TxtFirma.Name = "TxtFirma"
        Me.TxtFirma.Padding = New System.Windows.Forms.Padding(30)
        Me.TxtFirma.Size = New System.Drawing.Size(512, 348)
        Me.TxtFirma.TabIndex = 23
        Me.TxtFirma.TabStop = False
        '
        'TFirmaDigital
        '
        Me.TFirmaDigital.FixedLenght = False
        Me.TFirmaDigital.MaxIdLenght = CType(10, Byte)
        Me.TFirmaDigital.TableName = "FirmaDigital"
        '
        'lblDni
        '
        Me.lblDni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDni.AutoSize = True
        Me.lblDni.BackColor = System.Drawing.SystemColors.Control
        Me.lblDni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDni.Location = New System.Drawing.Point(380, 71)
        Me.lblDni.Name = "lblDni"
        Me.lblDni.Size = New System.Drawing.Size(107, 13)
        Me.lblDni.TabIndex = 7
        Me.lblDni.Text = "DNI persona firmante"
        Me.lblDni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDni
        '
        Me.TxtDni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDni.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDni.DataBaseField = Nothing
        Me.TxtDni.DataBaseValue = ""
        Me.TxtDni.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDni.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDni.Location = New System.Drawing.Point(383, 87)
        Me.TxtDni.MaxLength = 20
        Me.TxtDni.Name = "TxtDni"
        Me.TxtDni.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDni.RelatedForm = Nothing
        Me.TxtDni.RelatedTable = Nothing
        Me.TxtDni.Size = New System.Drawing.Size(144, 20)
        Me.TxtDni.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtDni, "DNI de la persona que fir ma el documento")
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombre.Location = New System.Drawing.Point(12, 71)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(128, 13)
        Me.lblNombre.TabIndex = 5
        Me.lblNombre.Text = "Nombre  persona firmante"
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombre
        '
        Me.TxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = Nothing
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.Location = New System.Drawing.Point(15, 87)
        Me.TxtNombre.MaxLength = 200
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(362, 20)
        Me.TxtNombre.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de la persona que firma el documento")
        '
        'lblHora
        '
        Me.lblHora.AutoSize = True
        Me.lblHora.BackColor = System.Drawing.SystemColors.Control
        Me.lblHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHora.Location = New System.Drawing.Point(141, 31)
        Me.lblHora.Name = "lblHora"
        Me.lblHora.Size = New System.Drawing.Size(58, 13)
        Me.lblHora.TabIndex = 3
        Me.lblHora.Text = "Hora Firma"
        Me.lblHora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.lblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFecha.Location = New System.Drawing.Point(12, 31)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(65, 13)
        Me.lblFecha.TabIndex = 1
        Me.lblFecha.Text = "Fecha Firma"
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFecha
        '
        Me.txtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.txtFecha.DataBaseField = Nothing
        Me.txtFecha.DateValue = New Date?()
        Me.txtFecha.DropDownHeight = 1
        Me.txtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtFecha.IntegralHeight = False
        Me.txtFecha.Location = New System.Drawing.Point(15, 47)
        Me.txtFecha.Name = "txtFecha"
        Me.txtFecha.ReadOnly = True
        Me.txtFecha.Size = New System.Drawing.Size(121, 21)
        Me.txtFecha.TabIndex = 2
        Me.txtFecha.TabStop = False
        Me.MainToolTip.SetToolTip(Me.txtFecha, "Fecha en la que se firmó el documento")
        '
        'TxtHora
        '
        Me.TxtHora.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHora.ContentType = Pribeza.WinForms.HourBoxContentType.Time
        Me.TxtHora.DataBaseField = Nothing
        Me.TxtHora.DataBaseValue = ""
        Me.TxtHora.Enabled = False
        Me.TxtHora.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtHora.Location = New System.Drawing.Point(142, 47)
        Me.TxtHora.MaxLength = 5
        Me.TxtHora.Name = "TxtHora"
        Me.TxtHora.ReadOnly = True
        Me.TxtHora.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtHora.RelatedDatePicker = Me.txtFecha
        Me.TxtHora.Size = New System.Drawing.Size(57, 20)
        Me.TxtHora.TabIndex = 4
        Me.TxtHora.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtHora, "Hora a la que se firmó el documento")
        '
        'FrmSignForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 473)
        Me.Controls.Add(Me.TxtHora)
        Me.Controls.Add(Me.txtFecha)
        Me.Controls.Add(Me.TxtFirma)
        Me.Controls.Add(Me.lblDni)
        Me.Controls.Add(Me.TxtDni)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.TxtNombre)
        Me.Controls.Add(Me.lblHora)
        Me.Controls.Add(Me.lblFecha)
        Me.Controls.Add(Me.StripLista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSignForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Capturar firma"
        Me.StripLista.ResumeLayout(False)
        Me.StripLista.PerformLayout()
        CType(Me.TxtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected Friend WithEvents StripLista As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents TsCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsCapturaFirma As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsBorrarFirma As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblHora As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents lblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDni As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents lblDni As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFirma As PictureBox
    Protected Friend WithEvents TsAceptar As ToolStripButton
    Friend WithEvents TFirmaDigital As FENLEREN.Data.Movimientos.Almacen.FirmaDigital
    Friend WithEvents MainToolTip As ToolTip
    Friend WithEvents txtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents TxtHora As Pribeza.WinForms.HourBox
End Class
End Namespace
