Namespace Wizards
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CW_Page3
    Inherits Pribeza.WinForms.WizardPage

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
        Me.CmbDataBase = New Pribeza.WinForms.ComboBox()
        Me.CmdBorrar = New System.Windows.Forms.Button()
        Me.Progeso = New System.Windows.Forms.ProgressBar()
        Me.LblStatus = New FENLEREN.Windows.BaseControls.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmbDataBase
        '
        Me.CmbDataBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbDataBase.BackColor = System.Drawing.SystemColors.Window
        Me.CmbDataBase.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbDataBase.DataBaseField = Nothing
        Me.CmbDataBase.DataBaseValue = ""
        Me.CmbDataBase.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbDataBase.FormattingEnabled = True
        Me.CmbDataBase.Location = New System.Drawing.Point(3, 18)
        Me.CmbDataBase.MaxLength = 120
        Me.CmbDataBase.Name = "CmbDataBase"
        Me.CmbDataBase.RelatedForm = Nothing
        Me.CmbDataBase.Size = New System.Drawing.Size(231, 21)
        Me.CmbDataBase.Sorted = True
        Me.CmbDataBase.TabIndex = 1
        '
        'CmdBorrar
        '
        Me.CmdBorrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdBorrar.Location = New System.Drawing.Point(111, 50)
        Me.CmdBorrar.Name = "CmdBorrar"
        Me.CmdBorrar.Size = New System.Drawing.Size(123, 24)
        Me.CmdBorrar.TabIndex = 2
        Me.CmdBorrar.TabStop = False
        Me.CmdBorrar.Text = "Borrar Base de Datos"
        Me.CmdBorrar.UseVisualStyleBackColor = True
        '
        'Progeso
        '
        Me.Progeso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Progeso.Location = New System.Drawing.Point(13, 119)
        Me.Progeso.Name = "Progeso"
        Me.Progeso.Size = New System.Drawing.Size(233, 23)
        Me.Progeso.TabIndex = 3
        Me.Progeso.Visible = False
        '
        'LblStatus
        '
        Me.LblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatus.BackColor = System.Drawing.SystemColors.Control
        Me.LblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblStatus.Location = New System.Drawing.Point(12, 103)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(234, 13)
        Me.LblStatus.TabIndex = 4
        Me.LblStatus.Text = "Label1"
        Me.LblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblStatus.Visible = False
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.Controls.Add(Me.CmbDataBase)
        Me.MainPanel.Controls.Add(Me.LblNombre)
        Me.MainPanel.Controls.Add(Me.CmdBorrar)
        Me.MainPanel.Location = New System.Drawing.Point(12, 12)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(234, 88)
        Me.MainPanel.TabIndex = 5
        '
        'LblNombre
        '
        Me.LblNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(0, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(140, 13)
        Me.LblNombre.TabIndex = 4
        Me.LblNombre.Text = "Nombre de la base de datos"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CW_Page3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 165)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.LblStatus)
        Me.Controls.Add(Me.Progeso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CW_Page3"
        Me.Text = "CW_Page3"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CmbDataBase As Pribeza.WinForms.ComboBox
    Friend WithEvents CmdBorrar As System.Windows.Forms.Button
    Friend WithEvents Progeso As System.Windows.Forms.ProgressBar
    Friend WithEvents LblStatus As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
