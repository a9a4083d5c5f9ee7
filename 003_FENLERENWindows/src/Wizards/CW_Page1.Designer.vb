Namespace Wizards

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class CW_Page1
        Inherits Pribeza.WinForms.WizardPage

        'Control reemplaza a Dispose para limpiar la lista de componentes.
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

        'NOTA: el Diseñador de Windows Forms puede modificar el procedimiento siguiente.
        'No lo modifique con el editor de código.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
            Me.TxtNombre = New Pribeza.WinForms.TextBox
            Me.LblPassWord = New FENLEREN.Windows.BaseControls.Label
            Me.TxtPassWord = New Pribeza.WinForms.TextBox
            Me.Label1 = New FENLEREN.Windows.BaseControls.Label
            Me.TextBox1 = New Pribeza.WinForms.TextBox
            Me.SuspendLayout()
            '
            'LblNombre
            '
            Me.LblNombre.Location = New System.Drawing.Point(12, 15)
            Me.LblNombre.Name = "LblNombre"
            Me.LblNombre.Size = New System.Drawing.Size(136, 13)
            Me.LblNombre.TabIndex = 0
            Me.LblNombre.Text = "Nombre Configuración"
            Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
            Me.TxtNombre.Location = New System.Drawing.Point(154, 12)
            Me.TxtNombre.MaxLength = 20
            Me.TxtNombre.Name = "TxtNombre"
            Me.TxtNombre.ReadOnlyBackColor = System.Drawing.SystemColors.Info
            Me.TxtNombre.RelatedForm = Nothing
            Me.TxtNombre.RelatedTable = Nothing
            Me.TxtNombre.Size = New System.Drawing.Size(159, 20)
            Me.TxtNombre.TabIndex = 1
            '
            'LblPassWord
            '
            Me.LblPassWord.Location = New System.Drawing.Point(12, 41)
            Me.LblPassWord.Name = "LblPassWord"
            Me.LblPassWord.Size = New System.Drawing.Size(136, 13)
            Me.LblPassWord.TabIndex = 2
            Me.LblPassWord.Text = "Contraseña"
            Me.LblPassWord.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'TxtPassWord
            '
            Me.TxtPassWord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TxtPassWord.BackColor = System.Drawing.SystemColors.Window
            Me.TxtPassWord.DataBaseField = Nothing
            Me.TxtPassWord.DataBaseValue = ""
            Me.TxtPassWord.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtPassWord.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtPassWord.Location = New System.Drawing.Point(154, 38)
            Me.TxtPassWord.MaxLength = 20
            Me.TxtPassWord.Name = "TxtPassWord"
            Me.TxtPassWord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.TxtPassWord.ReadOnlyBackColor = System.Drawing.SystemColors.Info
            Me.TxtPassWord.RelatedForm = Nothing
            Me.TxtPassWord.RelatedTable = Nothing
            Me.TxtPassWord.Size = New System.Drawing.Size(159, 20)
            Me.TxtPassWord.TabIndex = 3
            '
            'Label1
            '
            Me.Label1.Location = New System.Drawing.Point(12, 68)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(136, 13)
            Me.Label1.TabIndex = 4
            Me.Label1.Text = "Repite la contraseña"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'TextBox1
            '
            Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
            Me.TextBox1.DataBaseField = Nothing
            Me.TextBox1.DataBaseValue = ""
            Me.TextBox1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TextBox1.FocusedBackColor = System.Drawing.Color.Azure
            Me.TextBox1.Location = New System.Drawing.Point(154, 65)
            Me.TextBox1.MaxLength = 20
            Me.TextBox1.Name = "TextBox1"
            Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.TextBox1.ReadOnlyBackColor = System.Drawing.SystemColors.Info
            Me.TextBox1.RelatedForm = Nothing
            Me.TextBox1.RelatedTable = Nothing
            Me.TextBox1.Size = New System.Drawing.Size(159, 20)
            Me.TextBox1.TabIndex = 5
            '
            'CW_Page1
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(361, 97)
            Me.Controls.Add(Me.Label1)
            Me.Controls.Add(Me.TextBox1)
            Me.Controls.Add(Me.LblNombre)
            Me.Controls.Add(Me.TxtNombre)
            Me.Controls.Add(Me.LblPassWord)
            Me.Controls.Add(Me.TxtPassWord)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.Name = "CW_Page1"
            Me.Text = "CW_Page1"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtNombre As Pribeza.WinForms.TextBox
        Friend WithEvents LblPassWord As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtPassWord As Pribeza.WinForms.TextBox
        Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TextBox1 As Pribeza.WinForms.TextBox

    End Class

End Namespace
