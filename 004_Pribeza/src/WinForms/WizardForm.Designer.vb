Namespace WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WizardForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CmdSiguiente = New System.Windows.Forms.Button()
        Me.CmdAnterior = New System.Windows.Forms.Button()
        Me.CmdFinalizar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.Separador5 = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.LstMenu = New System.Windows.Forms.ListView()
        Me.ImageBox = New System.Windows.Forms.PictureBox()
        Me.Separador2 = New System.Windows.Forms.Panel()
        Me.Separador1 = New System.Windows.Forms.Panel()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.Title = New System.Windows.Forms.Label()
        Me.Separador4 = New System.Windows.Forms.Panel()
        Me.IconBox = New System.Windows.Forms.PictureBox()
        Me.Separador3 = New System.Windows.Forms.Panel()
        Me.MainPanel.SuspendLayout()
        CType(Me.ImageBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.IconBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdSiguiente
        '
        Me.CmdSiguiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSiguiente.Location = New System.Drawing.Point(386, 427)
        Me.CmdSiguiente.Name = "CmdSiguiente"
        Me.CmdSiguiente.Size = New System.Drawing.Size(90, 25)
        Me.CmdSiguiente.TabIndex = 2
        Me.CmdSiguiente.Text = "Siguiente  >>"
        Me.CmdSiguiente.UseVisualStyleBackColor = True
        '
        'CmdAnterior
        '
        Me.CmdAnterior.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAnterior.Location = New System.Drawing.Point(290, 427)
        Me.CmdAnterior.Name = "CmdAnterior"
        Me.CmdAnterior.Size = New System.Drawing.Size(90, 25)
        Me.CmdAnterior.TabIndex = 1
        Me.CmdAnterior.Text = "<<  Anterior"
        Me.CmdAnterior.UseVisualStyleBackColor = True
        '
        'CmdFinalizar
        '
        Me.CmdFinalizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdFinalizar.Location = New System.Drawing.Point(482, 427)
        Me.CmdFinalizar.Name = "CmdFinalizar"
        Me.CmdFinalizar.Size = New System.Drawing.Size(90, 25)
        Me.CmdFinalizar.TabIndex = 3
        Me.CmdFinalizar.Text = "Finalizar"
        Me.CmdFinalizar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancelar.Location = New System.Drawing.Point(578, 427)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(90, 25)
        Me.CmdCancelar.TabIndex = 4
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MainPanel.Controls.Add(Me.Separador5)
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.LstMenu)
        Me.MainPanel.Controls.Add(Me.ImageBox)
        Me.MainPanel.Controls.Add(Me.Separador2)
        Me.MainPanel.Controls.Add(Me.Separador1)
        Me.MainPanel.Controls.Add(Me.TopPanel)
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(680, 421)
        Me.MainPanel.TabIndex = 0
        '
        'Separador5
        '
        Me.Separador5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Separador5.Location = New System.Drawing.Point(660, 79)
        Me.Separador5.Name = "Separador5"
        Me.Separador5.Size = New System.Drawing.Size(20, 342)
        Me.Separador5.TabIndex = 5
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(316, 79)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(364, 342)
        Me.ContentPanel.TabIndex = 2
        '
        'LstMenu
        '
        Me.LstMenu.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.LstMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.LstMenu.HotTracking = True
        Me.LstMenu.HoverSelection = True
        Me.LstMenu.Location = New System.Drawing.Point(126, 79)
        Me.LstMenu.MultiSelect = False
        Me.LstMenu.Name = "LstMenu"
        Me.LstMenu.Scrollable = False
        Me.LstMenu.Size = New System.Drawing.Size(190, 342)
        Me.LstMenu.TabIndex = 1
        Me.LstMenu.UseCompatibleStateImageBehavior = False
        Me.LstMenu.View = System.Windows.Forms.View.Tile
        Me.LstMenu.Visible = False
        '
        'ImageBox
        '
        Me.ImageBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImageBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.ImageBox.Location = New System.Drawing.Point(20, 79)
        Me.ImageBox.Name = "ImageBox"
        Me.ImageBox.Size = New System.Drawing.Size(106, 342)
        Me.ImageBox.TabIndex = 0
        Me.ImageBox.TabStop = False
        '
        'Separador2
        '
        Me.Separador2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Separador2.Location = New System.Drawing.Point(0, 79)
        Me.Separador2.Name = "Separador2"
        Me.Separador2.Size = New System.Drawing.Size(20, 342)
        Me.Separador2.TabIndex = 5
        '
        'Separador1
        '
        Me.Separador1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Separador1.Location = New System.Drawing.Point(0, 59)
        Me.Separador1.Name = "Separador1"
        Me.Separador1.Size = New System.Drawing.Size(680, 20)
        Me.Separador1.TabIndex = 5
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.White
        Me.TopPanel.Controls.Add(Me.Title)
        Me.TopPanel.Controls.Add(Me.Separador4)
        Me.TopPanel.Controls.Add(Me.IconBox)
        Me.TopPanel.Controls.Add(Me.Separador3)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(680, 59)
        Me.TopPanel.TabIndex = 0
        '
        'Title
        '
        Me.Title.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Title.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(90, 0)
        Me.Title.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(570, 59)
        Me.Title.TabIndex = 0
        Me.Title.Text = "Label1"
        Me.Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Separador4
        '
        Me.Separador4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Separador4.Location = New System.Drawing.Point(660, 0)
        Me.Separador4.Name = "Separador4"
        Me.Separador4.Size = New System.Drawing.Size(20, 59)
        Me.Separador4.TabIndex = 5
        '
        'IconBox
        '
        Me.IconBox.BackColor = System.Drawing.Color.Transparent
        Me.IconBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.IconBox.Location = New System.Drawing.Point(20, 0)
        Me.IconBox.Name = "IconBox"
        Me.IconBox.Size = New System.Drawing.Size(70, 59)
        Me.IconBox.TabIndex = 0
        Me.IconBox.TabStop = False
        Me.IconBox.Visible = False
        '
        'Separador3
        '
        Me.Separador3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Separador3.Location = New System.Drawing.Point(0, 0)
        Me.Separador3.Name = "Separador3"
        Me.Separador3.Size = New System.Drawing.Size(20, 59)
        Me.Separador3.TabIndex = 5
        '
        'WizardForm
        '
        Me.AcceptButton = Me.CmdSiguiente
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(680, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.CmdAnterior)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.CmdFinalizar)
        Me.Controls.Add(Me.CmdSiguiente)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WizardForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WizardForm"
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ImageBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        CType(Me.IconBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdSiguiente As System.Windows.Forms.Button
    Friend WithEvents CmdAnterior As System.Windows.Forms.Button
    Friend WithEvents CmdFinalizar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents ImageBox As System.Windows.Forms.PictureBox
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents IconBox As System.Windows.Forms.PictureBox
    Friend WithEvents LstMenu As System.Windows.Forms.ListView
    Friend WithEvents Separador1 As System.Windows.Forms.Panel
    Friend WithEvents Separador2 As System.Windows.Forms.Panel
    Friend WithEvents Separador5 As System.Windows.Forms.Panel
    Friend WithEvents Separador4 As System.Windows.Forms.Panel
    Friend WithEvents Separador3 As System.Windows.Forms.Panel

End Class
End Namespace
