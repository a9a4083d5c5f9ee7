Namespace BaseControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatosDocumento
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Me.LblFecha = New System.Windows.Forms.Label()
        Me.TxtTitulo = New Pribeza.WinForms.TextBox()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.TxtNotas = New Pribeza.WinForms.TextBox()
        Me.LblNotas = New System.Windows.Forms.Label()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.TDocumentos = New FENLEREN.Data.Maestros.Otros.DocumentosLite()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(9, 9)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(112, 13)
        Me.LblFecha.TabIndex = 0
        Me.LblFecha.Text = "Fecha del Documento"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTitulo
        '
        Me.TxtTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTitulo.DataBaseField = Nothing
        Me.TxtTitulo.DataBaseValue = ""
        Me.TxtTitulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTitulo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTitulo.IsRequired = True
        Me.TxtTitulo.Location = New System.Drawing.Point(139, 25)
        Me.TxtTitulo.MaxLength = 260
        Me.TxtTitulo.Name = "TxtTitulo"
        Me.TxtTitulo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTitulo.RelatedForm = Nothing
        Me.TxtTitulo.RelatedTable = Nothing
        Me.TxtTitulo.Size = New System.Drawing.Size(461, 20)
        Me.TxtTitulo.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtTitulo, "Título del documento. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará como nombre de archivo al exportar el doc" & _
        "umento o enviarlo por correo electrónico." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(12, 25)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(121, 21)
        Me.TxtFecha.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de alta del documento")
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTitulo.Location = New System.Drawing.Point(136, 9)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(205, 13)
        Me.LblTitulo.TabIndex = 2
        Me.LblTitulo.Text = "Título del documento (nombre de archivo)"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNotas
        '
        Me.TxtNotas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNotas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNotas.DataBaseField = Nothing
        Me.TxtNotas.DataBaseValue = ""
        Me.TxtNotas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNotas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNotas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNotas.Location = New System.Drawing.Point(15, 65)
        Me.TxtNotas.MaxLength = 4000
        Me.TxtNotas.Multiline = True
        Me.TxtNotas.Name = "TxtNotas"
        Me.TxtNotas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNotas.RelatedForm = Nothing
        Me.TxtNotas.RelatedTable = Nothing
        Me.TxtNotas.Size = New System.Drawing.Size(585, 210)
        Me.TxtNotas.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtNotas, "Notas internas del documento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quedan vinculadas al documento pero no" & _
        " son exportadas ni enviadas por correo electrónico.")
        '
        'LblNotas
        '
        Me.LblNotas.AutoSize = True
        Me.LblNotas.BackColor = System.Drawing.SystemColors.Control
        Me.LblNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNotas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNotas.Location = New System.Drawing.Point(12, 49)
        Me.LblNotas.Name = "LblNotas"
        Me.LblNotas.Size = New System.Drawing.Size(154, 13)
        Me.LblNotas.TabIndex = 4
        Me.LblNotas.Text = "Notas [internas] del documento"
        Me.LblNotas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAceptar.Location = New System.Drawing.Point(444, 281)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(75, 23)
        Me.CmdAceptar.TabIndex = 6
        Me.CmdAceptar.Text = "Aceptar"
        Me.MainToolTip.SetToolTip(Me.CmdAceptar, "Acepta y cierra el diálogo (F5)")
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancelar.CausesValidation = False
        Me.CmdCancelar.Location = New System.Drawing.Point(525, 281)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancelar.TabIndex = 7
        Me.CmdCancelar.Text = "Cancelar"
        Me.MainToolTip.SetToolTip(Me.CmdCancelar, "Cancela el diálogo")
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'TDocumentos
        '
        Me.TDocumentos.MaxIdLenght = CType(10, Byte)
        Me.TDocumentos.QuickMaxRegisters = CType(30, Short)
        Me.TDocumentos.TableName = "Documentos"
        '
        'DlgDatosDocumento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 316)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtNotas)
        Me.Controls.Add(Me.TxtTitulo)
        Me.Controls.Add(Me.LblNotas)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.LblFecha)
        Me.Name = "DlgDatosDocumento"
        Me.Text = "Metadatos del documento"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblFecha As System.Windows.Forms.Label
    Friend WithEvents TxtTitulo As Pribeza.WinForms.TextBox
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents TxtNotas As Pribeza.WinForms.TextBox
    Friend WithEvents LblNotas As System.Windows.Forms.Label
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents TDocumentos As FENLEREN.Data.Maestros.Otros.DocumentosLite
End Class
End Namespace
