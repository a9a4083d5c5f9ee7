Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgNuevaRemesa
    Inherits Components.BaseDialog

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
        Dim ReBanco As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgNuevaRemesa))
        Me.TxtNombreBanco = New FENLEREN.Windows.BaseControls.TextBox
        Me.LbLRemesa = New FENLEREN.Windows.BaseControls.Label
        Me.TxtRemesa = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker
        Me.LblBanco = New FENLEREN.Windows.BaseControls.Label
        Me.TxtBanco = New FENLEREN.Windows.BaseControls.TextBox
        Me.TBancos = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
        Me.LblNombreBanco = New FENLEREN.Windows.BaseControls.Label
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchBanco = New Pribeza.WinForms.SearchButton
        Me.CmdAccept = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.TRemesas = New FENLEREN.Data.Movimientos.Tesoreria.Remesas
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNombreBanco
        '
        Me.TxtNombreBanco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreBanco.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreBanco.DataBaseField = Nothing
        Me.TxtNombreBanco.DataBaseValue = ""
        Me.TxtNombreBanco.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreBanco.Location = New System.Drawing.Point(224, 25)
        Me.TxtNombreBanco.Name = "TxtNombreBanco"
        Me.TxtNombreBanco.ReadOnly = True
        Me.TxtNombreBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreBanco.RelatedForm = Nothing
        Me.TxtNombreBanco.RelatedTable = Nothing
        Me.TxtNombreBanco.Size = New System.Drawing.Size(336, 20)
        Me.TxtNombreBanco.TabIndex = 6
        Me.TxtNombreBanco.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreBanco, "Descripción del banco al que se enviará la remesa")
        '
        'LbLRemesa
        '
        Me.LbLRemesa.AutoSize = True
        Me.LbLRemesa.BackColor = System.Drawing.SystemColors.Control
        Me.LbLRemesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLRemesa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbLRemesa.Location = New System.Drawing.Point(12, 9)
        Me.LbLRemesa.Name = "LbLRemesa"
        Me.LbLRemesa.Size = New System.Drawing.Size(61, 13)
        Me.LbLRemesa.TabIndex = 0
        Me.LbLRemesa.Text = "Nº Remesa"
        Me.LbLRemesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRemesa
        '
        Me.TxtRemesa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRemesa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRemesa.DataBaseField = Nothing
        Me.TxtRemesa.DataBaseValue = ""
        Me.TxtRemesa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRemesa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRemesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemesa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRemesa.Location = New System.Drawing.Point(12, 25)
        Me.TxtRemesa.MaxLength = 8
        Me.TxtRemesa.Name = "TxtRemesa"
        Me.TxtRemesa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtRemesa.RelatedForm = Nothing
        Me.TxtRemesa.RelatedTable = Nothing
        Me.TxtRemesa.Size = New System.Drawing.Size(100, 20)
        Me.TxtRemesa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtRemesa, "Número (ID) que se asignará a la remesa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede indicar un número completo de hast" & _
                "a 8 caracteres, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o bien especificar un número de serie poniend" & _
                "o un punto al final." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ejemplos: ""21001125"",  ""21.""")
        '
        'TxtFecha
        '
        Me.TxtFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(566, 25)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(121, 21)
        Me.TxtFecha.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de emisión de la remesa")
        '
        'LblBanco
        '
        Me.LblBanco.AutoSize = True
        Me.LblBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBanco.Location = New System.Drawing.Point(118, 9)
        Me.LblBanco.Name = "LblBanco"
        Me.LblBanco.Size = New System.Drawing.Size(74, 13)
        Me.LblBanco.TabIndex = 2
        Me.LblBanco.Text = "Código Banco"
        Me.LblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBanco
        '
        Me.TxtBanco.AutoFill = True
        Me.TxtBanco.BackColor = System.Drawing.SystemColors.Control
        Me.TxtBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBanco.DataBaseField = Nothing
        Me.TxtBanco.DataBaseValue = ""
        Me.TxtBanco.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBanco.IsRequired = True
        Me.TxtBanco.Location = New System.Drawing.Point(118, 25)
        Me.TxtBanco.MaxLength = 4
        Me.TxtBanco.Name = "TxtBanco"
        Me.TxtBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        ReBanco.FieldName = "Nombre"
        ReBanco.RelatedControl = Me.TxtNombreBanco
        Me.TxtBanco.RelatedFields.Add(ReBanco)
        Me.TxtBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmNuestrosBancos)
        Me.TxtBanco.RelatedTable = Me.TBancos
        Me.TxtBanco.Size = New System.Drawing.Size(74, 20)
        Me.TxtBanco.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtBanco, "Código del banco al que se enviará la remesa")
        '
        'TBancos
        '
        Me.TBancos.MaxIdLenght = CType(4, Byte)
        Me.TBancos.QuickMaxRegisters = CType(30, Short)
        Me.TBancos.TableName = "Bancos"
        '
        'LblNombreBanco
        '
        Me.LblNombreBanco.AutoSize = True
        Me.LblNombreBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreBanco.Location = New System.Drawing.Point(224, 9)
        Me.LblNombreBanco.Name = "LblNombreBanco"
        Me.LblNombreBanco.Size = New System.Drawing.Size(63, 13)
        Me.LblNombreBanco.TabIndex = 5
        Me.LblNombreBanco.Text = "Descripción"
        Me.LblNombreBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFecha
        '
        Me.LblFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(566, 9)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(79, 13)
        Me.LblFecha.TabIndex = 7
        Me.LblFecha.Text = "Fecha Remesa"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchBanco
        '
        Me.CmdSearchBanco.Image = CType(resources.GetObject("CmdSearchBanco.Image"), System.Drawing.Image)
        Me.CmdSearchBanco.Location = New System.Drawing.Point(198, 25)
        Me.CmdSearchBanco.Name = "CmdSearchBanco"
        Me.CmdSearchBanco.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchBanco.TabIndex = 4
        Me.CmdSearchBanco.Text = "SearchButton1"
        Me.CmdSearchBanco.TextBox = Me.TxtBanco
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(531, 58)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(75, 23)
        Me.CmdAccept.TabIndex = 9
        Me.CmdAccept.Text = "Aceptar"
        Me.MainToolTip.SetToolTip(Me.CmdAccept, "Acepta y cierra el diálogo")
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(612, 58)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancel.TabIndex = 10
        Me.CmdCancel.Text = "Cancelar"
        Me.MainToolTip.SetToolTip(Me.CmdCancel, "Cancela y cierra el diálogo")
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'TRemesas
        '
        Me.TRemesas.MaxIdLenght = CType(8, Byte)
        Me.TRemesas.QuickMaxRegisters = CType(30, Short)
        Me.TRemesas.TableName = "Remesas"
        '
        'DlgNuevaRemesa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(699, 93)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdSearchBanco)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtNombreBanco)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.LblNombreBanco)
        Me.Controls.Add(Me.TxtBanco)
        Me.Controls.Add(Me.LblBanco)
        Me.Controls.Add(Me.TxtRemesa)
        Me.Controls.Add(Me.LbLRemesa)
        Me.Name = "DlgNuevaRemesa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos de la nueva remesa"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LbLRemesa As BaseControls.Label
    Friend WithEvents TxtRemesa As BaseControls.TextBox
    Friend WithEvents TxtFecha As BaseControls.DatePicker
    Friend WithEvents LblBanco As BaseControls.Label
    Friend WithEvents TxtBanco As BaseControls.TextBox
    Friend WithEvents TBancos As FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
    Friend WithEvents LblNombreBanco As BaseControls.Label
    Friend WithEvents TxtNombreBanco As BaseControls.TextBox
    Friend WithEvents LblFecha As BaseControls.Label
    Friend WithEvents CmdSearchBanco As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents TRemesas As FENLEREN.Data.Movimientos.Tesoreria.Remesas
End Class
End Namespace
