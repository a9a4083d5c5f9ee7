Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUserCustomPreferences
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUserCustomPreferences))
        Me.MainTab = New System.Windows.Forms.TabControl()
        Me.TbpApariencia = New System.Windows.Forms.TabPage()
        Me.GbTextBox = New System.Windows.Forms.GroupBox()
        Me.CmdEditTextBackColor = New System.Windows.Forms.Button()
        Me.CmdReadOnlyBackColor = New System.Windows.Forms.Button()
        Me.CmdDefaultBackColor = New System.Windows.Forms.Button()
        Me.GbDataGrid = New System.Windows.Forms.GroupBox()
        Me.LblRowBorders = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbRowBorders = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmdEditRowBackColor = New System.Windows.Forms.Button()
        Me.CmdOddRowBackColor = New System.Windows.Forms.Button()
        Me.CmdEvenRowBackColor = New System.Windows.Forms.Button()
        Me.TbpComportamiento = New System.Windows.Forms.TabPage()
        Me.CmbAccesoFichas = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblAccesoFichas = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbModoNavegacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblModoNavegacion = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdOk = New System.Windows.Forms.Button()
        Me.UndoDefaultBackColor = New System.Windows.Forms.Button()
        Me.UndoReadOnlyBackColor = New System.Windows.Forms.Button()
        Me.UndoEditTextBackColor = New System.Windows.Forms.Button()
        Me.UndoEvenRowBackColor = New System.Windows.Forms.Button()
        Me.UndoOddRowBackColor = New System.Windows.Forms.Button()
        Me.UndoEditRowBackColor = New System.Windows.Forms.Button()
        Me.MainTab.SuspendLayout()
        Me.TbpApariencia.SuspendLayout()
        Me.GbTextBox.SuspendLayout()
        Me.GbDataGrid.SuspendLayout()
        Me.TbpComportamiento.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTab
        '
        Me.MainTab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MainTab.Controls.Add(Me.TbpApariencia)
        Me.MainTab.Controls.Add(Me.TbpComportamiento)
        Me.MainTab.Location = New System.Drawing.Point(0, 0)
        Me.MainTab.Name = "MainTab"
        Me.MainTab.SelectedIndex = 0
        Me.MainTab.Size = New System.Drawing.Size(514, 252)
        Me.MainTab.TabIndex = 0
        '
        'TbpApariencia
        '
        Me.TbpApariencia.BackColor = System.Drawing.SystemColors.Control
        Me.TbpApariencia.Controls.Add(Me.GbTextBox)
        Me.TbpApariencia.Controls.Add(Me.GbDataGrid)
        Me.TbpApariencia.Location = New System.Drawing.Point(4, 22)
        Me.TbpApariencia.Name = "TbpApariencia"
        Me.TbpApariencia.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpApariencia.Size = New System.Drawing.Size(506, 226)
        Me.TbpApariencia.TabIndex = 0
        Me.TbpApariencia.Text = "Apariencia"
        '
        'GbTextBox
        '
        Me.GbTextBox.Controls.Add(Me.UndoEditTextBackColor)
        Me.GbTextBox.Controls.Add(Me.UndoReadOnlyBackColor)
        Me.GbTextBox.Controls.Add(Me.UndoDefaultBackColor)
        Me.GbTextBox.Controls.Add(Me.CmdEditTextBackColor)
        Me.GbTextBox.Controls.Add(Me.CmdReadOnlyBackColor)
        Me.GbTextBox.Controls.Add(Me.CmdDefaultBackColor)
        Me.GbTextBox.Location = New System.Drawing.Point(6, 6)
        Me.GbTextBox.Name = "GbTextBox"
        Me.GbTextBox.Size = New System.Drawing.Size(250, 205)
        Me.GbTextBox.TabIndex = 0
        Me.GbTextBox.TabStop = False
        Me.GbTextBox.Text = "Apariencia de los campos de texto"
        '
        'CmdEditTextBackColor
        '
        Me.CmdEditTextBackColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEditTextBackColor.BackColor = System.Drawing.Color.White
        Me.CmdEditTextBackColor.Location = New System.Drawing.Point(6, 112)
        Me.CmdEditTextBackColor.Name = "CmdEditTextBackColor"
        Me.CmdEditTextBackColor.Size = New System.Drawing.Size(200, 35)
        Me.CmdEditTextBackColor.TabIndex = 2
        Me.CmdEditTextBackColor.Text = "Color de fondo en edición"
        Me.MainToolTip.SetToolTip(Me.CmdEditTextBackColor, "Selecciona el color de fondo por defecto para los campos que tienen el foco para s" & _
        "er editados.")
        Me.CmdEditTextBackColor.UseVisualStyleBackColor = False
        '
        'CmdReadOnlyBackColor
        '
        Me.CmdReadOnlyBackColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdReadOnlyBackColor.BackColor = System.Drawing.Color.White
        Me.CmdReadOnlyBackColor.Location = New System.Drawing.Point(6, 71)
        Me.CmdReadOnlyBackColor.Name = "CmdReadOnlyBackColor"
        Me.CmdReadOnlyBackColor.Size = New System.Drawing.Size(200, 35)
        Me.CmdReadOnlyBackColor.TabIndex = 1
        Me.CmdReadOnlyBackColor.Text = "Color de fondo Solo Lectura"
        Me.MainToolTip.SetToolTip(Me.CmdReadOnlyBackColor, "Selecciona el color de fondo por defecto para los campos en modo solo lectura.")
        Me.CmdReadOnlyBackColor.UseVisualStyleBackColor = False
        '
        'CmdDefaultBackColor
        '
        Me.CmdDefaultBackColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdDefaultBackColor.BackColor = System.Drawing.Color.White
        Me.CmdDefaultBackColor.Location = New System.Drawing.Point(6, 30)
        Me.CmdDefaultBackColor.Name = "CmdDefaultBackColor"
        Me.CmdDefaultBackColor.Size = New System.Drawing.Size(200, 35)
        Me.CmdDefaultBackColor.TabIndex = 0
        Me.CmdDefaultBackColor.Text = "Color de fondo por defecto"
        Me.MainToolTip.SetToolTip(Me.CmdDefaultBackColor, "Selecciona el color de fondo por defecto para los campos de texto.")
        Me.CmdDefaultBackColor.UseVisualStyleBackColor = False
        '
        'GbDataGrid
        '
        Me.GbDataGrid.Controls.Add(Me.UndoEditRowBackColor)
        Me.GbDataGrid.Controls.Add(Me.LblRowBorders)
        Me.GbDataGrid.Controls.Add(Me.UndoOddRowBackColor)
        Me.GbDataGrid.Controls.Add(Me.CmbRowBorders)
        Me.GbDataGrid.Controls.Add(Me.UndoEvenRowBackColor)
        Me.GbDataGrid.Controls.Add(Me.CmdEditRowBackColor)
        Me.GbDataGrid.Controls.Add(Me.CmdOddRowBackColor)
        Me.GbDataGrid.Controls.Add(Me.CmdEvenRowBackColor)
        Me.GbDataGrid.Location = New System.Drawing.Point(262, 6)
        Me.GbDataGrid.Name = "GbDataGrid"
        Me.GbDataGrid.Size = New System.Drawing.Size(238, 205)
        Me.GbDataGrid.TabIndex = 1
        Me.GbDataGrid.TabStop = False
        Me.GbDataGrid.Text = "Apariencia de las Rejillas de edición"
        '
        'LblRowBorders
        '
        Me.LblRowBorders.AutoSize = True
        Me.LblRowBorders.Location = New System.Drawing.Point(6, 157)
        Me.LblRowBorders.Name = "LblRowBorders"
        Me.LblRowBorders.Size = New System.Drawing.Size(125, 13)
        Me.LblRowBorders.TabIndex = 3
        Me.LblRowBorders.Text = "Resaltar la fila en edición"
        '
        'CmbRowBorders
        '
        Me.CmbRowBorders.BackColor = System.Drawing.SystemColors.Window
        Me.CmbRowBorders.ContentType = Pribeza.WinForms.DbContentType.Undefined
        Me.CmbRowBorders.DataBaseField = Nothing
        Me.CmbRowBorders.DataBaseValue = ""
        Me.CmbRowBorders.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRowBorders.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRowBorders.FormattingEnabled = True
        Me.CmbRowBorders.Items.AddRange(New Object() {"NO", "Con una linea sólida", "Con una linea de guiones", "Con una linea de puntos"})
        Me.CmbRowBorders.Location = New System.Drawing.Point(6, 173)
        Me.CmbRowBorders.Name = "CmbRowBorders"
        Me.CmbRowBorders.RelatedForm = Nothing
        Me.CmbRowBorders.Size = New System.Drawing.Size(226, 21)
        Me.CmbRowBorders.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.CmbRowBorders, "Selecciona el tipo de efecto para resaltar la fila que está siendo editada en una " & _
        "rejilla.")
        '
        'CmdEditRowBackColor
        '
        Me.CmdEditRowBackColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEditRowBackColor.BackColor = System.Drawing.Color.White
        Me.CmdEditRowBackColor.Location = New System.Drawing.Point(6, 112)
        Me.CmdEditRowBackColor.Name = "CmdEditRowBackColor"
        Me.CmdEditRowBackColor.Size = New System.Drawing.Size(188, 35)
        Me.CmdEditRowBackColor.TabIndex = 2
        Me.CmdEditRowBackColor.Text = "Color de fondo de las filas en edición"
        Me.MainToolTip.SetToolTip(Me.CmdEditRowBackColor, "Selecciona el color de fondo por defecto para la fila que está siendo editada en " & _
        "una rejilla.")
        Me.CmdEditRowBackColor.UseVisualStyleBackColor = False
        '
        'CmdOddRowBackColor
        '
        Me.CmdOddRowBackColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOddRowBackColor.BackColor = System.Drawing.Color.White
        Me.CmdOddRowBackColor.Location = New System.Drawing.Point(6, 71)
        Me.CmdOddRowBackColor.Name = "CmdOddRowBackColor"
        Me.CmdOddRowBackColor.Size = New System.Drawing.Size(188, 35)
        Me.CmdOddRowBackColor.TabIndex = 1
        Me.CmdOddRowBackColor.Text = "Color de fondo de las filas impares"
        Me.MainToolTip.SetToolTip(Me.CmdOddRowBackColor, "Selecciona el color de fondo por defecto para las filas impares en las rejillas d" & _
        "e edición.")
        Me.CmdOddRowBackColor.UseVisualStyleBackColor = False
        '
        'CmdEvenRowBackColor
        '
        Me.CmdEvenRowBackColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEvenRowBackColor.BackColor = System.Drawing.Color.White
        Me.CmdEvenRowBackColor.Location = New System.Drawing.Point(6, 30)
        Me.CmdEvenRowBackColor.Name = "CmdEvenRowBackColor"
        Me.CmdEvenRowBackColor.Size = New System.Drawing.Size(188, 35)
        Me.CmdEvenRowBackColor.TabIndex = 0
        Me.CmdEvenRowBackColor.Text = "Color de fondo de las filas pares"
        Me.MainToolTip.SetToolTip(Me.CmdEvenRowBackColor, "Selecciona el color de fondo por defecto para las filas pares en las rejillas de " & _
        "edición.")
        Me.CmdEvenRowBackColor.UseVisualStyleBackColor = False
        '
        'TbpComportamiento
        '
        Me.TbpComportamiento.BackColor = System.Drawing.SystemColors.Control
        Me.TbpComportamiento.Controls.Add(Me.CmbAccesoFichas)
        Me.TbpComportamiento.Controls.Add(Me.LblAccesoFichas)
        Me.TbpComportamiento.Controls.Add(Me.CmbModoNavegacion)
        Me.TbpComportamiento.Controls.Add(Me.LblModoNavegacion)
        Me.TbpComportamiento.Location = New System.Drawing.Point(4, 22)
        Me.TbpComportamiento.Name = "TbpComportamiento"
        Me.TbpComportamiento.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpComportamiento.Size = New System.Drawing.Size(506, 226)
        Me.TbpComportamiento.TabIndex = 1
        Me.TbpComportamiento.Text = "Comportamiento"
        '
        'CmbAccesoFichas
        '
        Me.CmbAccesoFichas.BackColor = System.Drawing.SystemColors.Window
        Me.CmbAccesoFichas.ContentType = Pribeza.WinForms.DbContentType.Undefined
        Me.CmbAccesoFichas.DataBaseField = Nothing
        Me.CmbAccesoFichas.DataBaseValue = ""
        Me.CmbAccesoFichas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAccesoFichas.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbAccesoFichas.FormattingEnabled = True
        Me.CmbAccesoFichas.Items.AddRange(New Object() {"En modo edición", "En modo lista"})
        Me.CmbAccesoFichas.Location = New System.Drawing.Point(11, 76)
        Me.CmbAccesoFichas.Name = "CmbAccesoFichas"
        Me.CmbAccesoFichas.RelatedForm = Nothing
        Me.CmbAccesoFichas.Size = New System.Drawing.Size(171, 21)
        Me.CmbAccesoFichas.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbAccesoFichas, resources.GetString("CmbAccesoFichas.ToolTip"))
        '
        'LblAccesoFichas
        '
        Me.LblAccesoFichas.AutoSize = True
        Me.LblAccesoFichas.Location = New System.Drawing.Point(8, 60)
        Me.LblAccesoFichas.Name = "LblAccesoFichas"
        Me.LblAccesoFichas.Size = New System.Drawing.Size(127, 13)
        Me.LblAccesoFichas.TabIndex = 2
        Me.LblAccesoFichas.Text = "Modo de acceso a fichas"
        '
        'CmbModoNavegacion
        '
        Me.CmbModoNavegacion.BackColor = System.Drawing.SystemColors.Window
        Me.CmbModoNavegacion.ContentType = Pribeza.WinForms.DbContentType.Undefined
        Me.CmbModoNavegacion.DataBaseField = Nothing
        Me.CmbModoNavegacion.DataBaseValue = ""
        Me.CmbModoNavegacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModoNavegacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbModoNavegacion.FormattingEnabled = True
        Me.CmbModoNavegacion.Items.AddRange(New Object() {"Ventanas", "Pestañas"})
        Me.CmbModoNavegacion.Location = New System.Drawing.Point(11, 34)
        Me.CmbModoNavegacion.Name = "CmbModoNavegacion"
        Me.CmbModoNavegacion.RelatedForm = Nothing
        Me.CmbModoNavegacion.Size = New System.Drawing.Size(171, 21)
        Me.CmbModoNavegacion.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbModoNavegacion, resources.GetString("CmbModoNavegacion.ToolTip"))
        '
        'LblModoNavegacion
        '
        Me.LblModoNavegacion.AutoSize = True
        Me.LblModoNavegacion.Location = New System.Drawing.Point(8, 18)
        Me.LblModoNavegacion.Name = "LblModoNavegacion"
        Me.LblModoNavegacion.Size = New System.Drawing.Size(108, 13)
        Me.LblModoNavegacion.TabIndex = 0
        Me.LblModoNavegacion.Text = "Modo de navegación"
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(419, 258)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(82, 28)
        Me.CmdCancel.TabIndex = 2
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdOk
        '
        Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOk.Location = New System.Drawing.Point(331, 258)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(82, 28)
        Me.CmdOk.TabIndex = 1
        Me.CmdOk.Text = "Aceptar"
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'UndoDefaultBackColor
        '
        Me.UndoDefaultBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UndoDefaultBackColor.BackgroundImage = Global.FENLEREN.Windows.My.Resources.Resources.Undo_32x32
        Me.UndoDefaultBackColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UndoDefaultBackColor.Location = New System.Drawing.Point(212, 30)
        Me.UndoDefaultBackColor.Name = "UndoDefaultBackColor"
        Me.UndoDefaultBackColor.Size = New System.Drawing.Size(32, 35)
        Me.UndoDefaultBackColor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.UndoDefaultBackColor, "Reestablece el color por defecto para este parámetro.")
        Me.UndoDefaultBackColor.UseVisualStyleBackColor = True
        '
        'UndoReadOnlyBackColor
        '
        Me.UndoReadOnlyBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UndoReadOnlyBackColor.BackgroundImage = Global.FENLEREN.Windows.My.Resources.Resources.Undo_32x32
        Me.UndoReadOnlyBackColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UndoReadOnlyBackColor.Location = New System.Drawing.Point(212, 71)
        Me.UndoReadOnlyBackColor.Name = "UndoReadOnlyBackColor"
        Me.UndoReadOnlyBackColor.Size = New System.Drawing.Size(32, 35)
        Me.UndoReadOnlyBackColor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.UndoReadOnlyBackColor, "Reestablece el color por defecto para este parámetro.")
        Me.UndoReadOnlyBackColor.UseVisualStyleBackColor = True
        '
        'UndoEditTextBackColor
        '
        Me.UndoEditTextBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UndoEditTextBackColor.BackgroundImage = Global.FENLEREN.Windows.My.Resources.Resources.Undo_32x32
        Me.UndoEditTextBackColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UndoEditTextBackColor.Location = New System.Drawing.Point(212, 112)
        Me.UndoEditTextBackColor.Name = "UndoEditTextBackColor"
        Me.UndoEditTextBackColor.Size = New System.Drawing.Size(32, 35)
        Me.UndoEditTextBackColor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.UndoEditTextBackColor, "Reestablece el color por defecto para este parámetro.")
        Me.UndoEditTextBackColor.UseVisualStyleBackColor = True
        '
        'UndoEvenRowBackColor
        '
        Me.UndoEvenRowBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UndoEvenRowBackColor.BackgroundImage = Global.FENLEREN.Windows.My.Resources.Resources.Undo_32x32
        Me.UndoEvenRowBackColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UndoEvenRowBackColor.Location = New System.Drawing.Point(200, 30)
        Me.UndoEvenRowBackColor.Name = "UndoEvenRowBackColor"
        Me.UndoEvenRowBackColor.Size = New System.Drawing.Size(32, 35)
        Me.UndoEvenRowBackColor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.UndoEvenRowBackColor, "Reestablece el color por defecto para este parámetro.")
        Me.UndoEvenRowBackColor.UseVisualStyleBackColor = True
        '
        'UndoOddRowBackColor
        '
        Me.UndoOddRowBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UndoOddRowBackColor.BackgroundImage = Global.FENLEREN.Windows.My.Resources.Resources.Undo_32x32
        Me.UndoOddRowBackColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UndoOddRowBackColor.Location = New System.Drawing.Point(200, 71)
        Me.UndoOddRowBackColor.Name = "UndoOddRowBackColor"
        Me.UndoOddRowBackColor.Size = New System.Drawing.Size(32, 35)
        Me.UndoOddRowBackColor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.UndoOddRowBackColor, "Reestablece el color por defecto para este parámetro.")
        Me.UndoOddRowBackColor.UseVisualStyleBackColor = True
        '
        'UndoEditRowBackColor
        '
        Me.UndoEditRowBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UndoEditRowBackColor.BackgroundImage = Global.FENLEREN.Windows.My.Resources.Resources.Undo_32x32
        Me.UndoEditRowBackColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UndoEditRowBackColor.Location = New System.Drawing.Point(200, 112)
        Me.UndoEditRowBackColor.Name = "UndoEditRowBackColor"
        Me.UndoEditRowBackColor.Size = New System.Drawing.Size(32, 35)
        Me.UndoEditRowBackColor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.UndoEditRowBackColor, "Reestablece el color por defecto para este parámetro.")
        Me.UndoEditRowBackColor.UseVisualStyleBackColor = True
        '
        'FrmUserCustomPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(513, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.MainTab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmUserCustomPreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferencias del usuario"
        Me.MainTab.ResumeLayout(False)
        Me.TbpApariencia.ResumeLayout(False)
        Me.GbTextBox.ResumeLayout(False)
        Me.GbDataGrid.ResumeLayout(False)
        Me.GbDataGrid.PerformLayout()
        Me.TbpComportamiento.ResumeLayout(False)
        Me.TbpComportamiento.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTab As System.Windows.Forms.TabControl
    Friend WithEvents TbpApariencia As System.Windows.Forms.TabPage
    Friend WithEvents TbpComportamiento As System.Windows.Forms.TabPage
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents GbDataGrid As System.Windows.Forms.GroupBox
    Friend WithEvents LblRowBorders As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbRowBorders As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmdEditRowBackColor As System.Windows.Forms.Button
    Friend WithEvents CmdOddRowBackColor As System.Windows.Forms.Button
    Friend WithEvents CmdEvenRowBackColor As System.Windows.Forms.Button
    Friend WithEvents GbTextBox As System.Windows.Forms.GroupBox
    Friend WithEvents CmdEditTextBackColor As System.Windows.Forms.Button
    Friend WithEvents CmdReadOnlyBackColor As System.Windows.Forms.Button
    Friend WithEvents CmdDefaultBackColor As System.Windows.Forms.Button
    Friend WithEvents CmbModoNavegacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblModoNavegacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbAccesoFichas As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblAccesoFichas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents UndoDefaultBackColor As System.Windows.Forms.Button
    Friend WithEvents UndoEditTextBackColor As System.Windows.Forms.Button
    Friend WithEvents UndoReadOnlyBackColor As System.Windows.Forms.Button
    Friend WithEvents UndoEditRowBackColor As System.Windows.Forms.Button
    Friend WithEvents UndoOddRowBackColor As System.Windows.Forms.Button
    Friend WithEvents UndoEvenRowBackColor As System.Windows.Forms.Button
End Class
End Namespace
