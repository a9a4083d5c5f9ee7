Namespace Movimientos.Ventas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgImprimirEtiquetaEnvio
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
        Me.LblTamañoPapel = New FENLEREN.Windows.BaseControls.Label
        Me.LblPlantilla = New FENLEREN.Windows.BaseControls.Label
        Me.CmbTamañoPapel = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbPlantilla = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmdPrint = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.CmbImpresora = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblImpresora = New FENLEREN.Windows.BaseControls.Label
        Me.SuspendLayout()
        '
        'LblTamañoPapel
        '
        Me.LblTamañoPapel.AutoSize = True
        Me.LblTamañoPapel.BackColor = System.Drawing.SystemColors.Control
        Me.LblTamañoPapel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTamañoPapel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTamañoPapel.Location = New System.Drawing.Point(20, 90)
        Me.LblTamañoPapel.Name = "LblTamañoPapel"
        Me.LblTamañoPapel.Size = New System.Drawing.Size(93, 13)
        Me.LblTamañoPapel.TabIndex = 15
        Me.LblTamañoPapel.Text = "Tamaño del Papel"
        Me.LblTamañoPapel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPlantilla
        '
        Me.LblPlantilla.AutoSize = True
        Me.LblPlantilla.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlantilla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantilla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlantilla.Location = New System.Drawing.Point(72, 63)
        Me.LblPlantilla.Name = "LblPlantilla"
        Me.LblPlantilla.Size = New System.Drawing.Size(43, 13)
        Me.LblPlantilla.TabIndex = 13
        Me.LblPlantilla.Text = "Plantilla"
        Me.LblPlantilla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTamañoPapel
        '
        Me.CmbTamañoPapel.BackColor = System.Drawing.Color.Empty
        Me.CmbTamañoPapel.ContentType = Pribeza.WinForms.DbContentType.UnicodeText
        Me.CmbTamañoPapel.DataBaseField = Nothing
        Me.CmbTamañoPapel.DataBaseValue = ""
        Me.CmbTamañoPapel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTamañoPapel.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTamañoPapel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTamañoPapel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTamañoPapel.Location = New System.Drawing.Point(121, 86)
        Me.CmbTamañoPapel.Name = "CmbTamañoPapel"
        Me.CmbTamañoPapel.RelatedForm = Nothing
        Me.CmbTamañoPapel.Size = New System.Drawing.Size(200, 21)
        Me.CmbTamañoPapel.TabIndex = 3
        '
        'CmbPlantilla
        '
        Me.CmbPlantilla.BackColor = System.Drawing.Color.Empty
        Me.CmbPlantilla.ContentType = Pribeza.WinForms.DbContentType.UnicodeText
        Me.CmbPlantilla.DataBaseField = Nothing
        Me.CmbPlantilla.DataBaseValue = ""
        Me.CmbPlantilla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlantilla.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPlantilla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPlantilla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPlantilla.Location = New System.Drawing.Point(121, 59)
        Me.CmbPlantilla.Name = "CmbPlantilla"
        Me.CmbPlantilla.RelatedForm = Nothing
        Me.CmbPlantilla.Size = New System.Drawing.Size(200, 21)
        Me.CmbPlantilla.TabIndex = 2
        '
        'CmdPrint
        '
        Me.CmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPrint.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer2
        Me.CmdPrint.Location = New System.Drawing.Point(163, 150)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(118, 48)
        Me.CmdPrint.TabIndex = 4
        Me.CmdPrint.Text = "Enviar a la" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "impresora"
        Me.CmdPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdPrint.UseVisualStyleBackColor = True
        '
        'CmdExit
        '
        Me.CmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdExit.CausesValidation = False
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.Image = Global.FENLEREN.Windows.My.Resources.Resources.Undo_32x32
        Me.CmdExit.Location = New System.Drawing.Point(287, 150)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(118, 48)
        Me.CmdExit.TabIndex = 5
        Me.CmdExit.Text = "SALIR"
        Me.CmdExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdExit.UseVisualStyleBackColor = True
        '
        'CmbImpresora
        '
        Me.CmbImpresora.BackColor = System.Drawing.Color.Empty
        Me.CmbImpresora.ContentType = Pribeza.WinForms.DbContentType.UnicodeText
        Me.CmbImpresora.DataBaseField = Nothing
        Me.CmbImpresora.DataBaseValue = ""
        Me.CmbImpresora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbImpresora.EnableClear = True
        Me.CmbImpresora.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbImpresora.Location = New System.Drawing.Point(121, 32)
        Me.CmbImpresora.Name = "CmbImpresora"
        Me.CmbImpresora.RelatedForm = Nothing
        Me.CmbImpresora.Size = New System.Drawing.Size(200, 21)
        Me.CmbImpresora.TabIndex = 1
        '
        'LblImpresora
        '
        Me.LblImpresora.AutoSize = True
        Me.LblImpresora.BackColor = System.Drawing.SystemColors.Control
        Me.LblImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImpresora.Location = New System.Drawing.Point(62, 36)
        Me.LblImpresora.Name = "LblImpresora"
        Me.LblImpresora.Size = New System.Drawing.Size(53, 13)
        Me.LblImpresora.TabIndex = 20
        Me.LblImpresora.Text = "Impresora"
        Me.LblImpresora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DlgImprimirEtiquetaEnvio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 210)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmbImpresora)
        Me.Controls.Add(Me.LblImpresora)
        Me.Controls.Add(Me.CmdPrint)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.LblTamañoPapel)
        Me.Controls.Add(Me.LblPlantilla)
        Me.Controls.Add(Me.CmbTamañoPapel)
        Me.Controls.Add(Me.CmbPlantilla)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgImprimirEtiquetaEnvio"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Imprimir Etiqueta Envio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTamañoPapel As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPlantilla As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTamañoPapel As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbPlantilla As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmdPrint As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmbImpresora As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblImpresora As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
