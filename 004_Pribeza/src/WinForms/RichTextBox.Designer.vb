Namespace WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RichTextBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
            components = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RichTextBox))
        Me.RtBox = New System.Windows.Forms.RichTextBox()
        Me.MainToolBox = New System.Windows.Forms.ToolStrip()
        Me.LblFuente = New System.Windows.Forms.ToolStripLabel()
        Me.CmbFont = New System.Windows.Forms.ToolStripComboBox()
        Me.CmbFontSize = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolNegrita = New System.Windows.Forms.ToolStripButton()
        Me.ToolCursiva = New System.Windows.Forms.ToolStripButton()
        Me.ToolSubrayado = New System.Windows.Forms.ToolStripButton()
        Me.ToolForeColor = New System.Windows.Forms.ToolStripButton()
        Me.ToolBackColor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolUndo = New System.Windows.Forms.ToolStripButton()
        Me.ToolRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolCopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolCut = New System.Windows.Forms.ToolStripButton()
        Me.ToolPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolBulletList = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MnuBulletNormal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBulletNumeric = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBulletLower = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBulletUpper = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRomanLower = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRomanUpper = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRemoveBullet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolIndent = New System.Windows.Forms.ToolStripButton()
        Me.ToolOutdent = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolAlignLeft = New System.Windows.Forms.ToolStripButton()
        Me.ToolAlignCenter = New System.Windows.Forms.ToolStripButton()
        Me.ToolAlignRight = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolAddImage = New System.Windows.Forms.ToolStripButton()
        Me.ToolAddObject = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolZoomOut = New System.Windows.Forms.ToolStripButton()
        Me.ToolZoomIn = New System.Windows.Forms.ToolStripButton()
        Me.LblZoom = New System.Windows.Forms.ToolStripLabel()
        Me.ToolPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolOpen = New System.Windows.Forms.ToolStripButton()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.ClipboardMonitor = New Pribeza.WinForms.ClipboardMonitor()
        Me.MainToolBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'RtBox
        '
        Me.RtBox.AcceptsTab = True
        Me.RtBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RtBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RtBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RtBox.Location = New System.Drawing.Point(2, 28)
        Me.RtBox.Name = "RtBox"
        Me.RtBox.Size = New System.Drawing.Size(978, 365)
        Me.RtBox.TabIndex = 0
        Me.RtBox.Text = ""
        '
        'MainToolBox
        '
        Me.MainToolBox.BackColor = System.Drawing.SystemColors.Control
        Me.MainToolBox.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblFuente, Me.CmbFont, Me.CmbFontSize, Me.ToolNegrita, Me.ToolCursiva, Me.ToolSubrayado, Me.ToolForeColor, Me.ToolBackColor, Me.ToolStripSeparator1, Me.ToolUndo, Me.ToolRedo, Me.ToolCopy, Me.ToolCut, Me.ToolPaste, Me.ToolStripSeparator3, Me.ToolBulletList, Me.ToolIndent, Me.ToolOutdent, Me.ToolStripSeparator2, Me.ToolAlignLeft, Me.ToolAlignCenter, Me.ToolAlignRight, Me.ToolStripSeparator4, Me.ToolAddImage, Me.ToolAddObject, Me.ToolStripSeparator5, Me.ToolZoomOut, Me.ToolZoomIn, Me.LblZoom, Me.ToolPrint, Me.ToolStripSeparator6, Me.ToolSave, Me.ToolOpen})
        Me.MainToolBox.Location = New System.Drawing.Point(0, 0)
        Me.MainToolBox.Name = "MainToolBox"
        Me.MainToolBox.Size = New System.Drawing.Size(982, 25)
        Me.MainToolBox.TabIndex = 1
        Me.MainToolBox.Text = "ToolStrip1"
        '
        'LblFuente
        '
        Me.LblFuente.Name = "LblFuente"
        Me.LblFuente.Size = New System.Drawing.Size(46, 22)
        Me.LblFuente.Text = "Fuente:"
        '
        'CmbFont
        '
        Me.CmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFont.Name = "CmbFont"
        Me.CmbFont.Size = New System.Drawing.Size(160, 25)
        '
        'CmbFontSize
        '
        Me.CmbFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "32", "36", "48"})
        Me.CmbFontSize.Name = "CmbFontSize"
        Me.CmbFontSize.Size = New System.Drawing.Size(75, 25)
        Me.CmbFontSize.Text = "8"
        '
        'ToolNegrita
        '
        Me.ToolNegrita.CheckOnClick = True
        Me.ToolNegrita.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolNegrita.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolNegrita.Image = CType(resources.GetObject("ToolNegrita.Image"), System.Drawing.Image)
        Me.ToolNegrita.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolNegrita.Name = "ToolNegrita"
        Me.ToolNegrita.Size = New System.Drawing.Size(23, 22)
        Me.ToolNegrita.Text = "N"
        Me.ToolNegrita.ToolTipText = "Fuente Negrita"
        '
        'ToolCursiva
        '
        Me.ToolCursiva.CheckOnClick = True
        Me.ToolCursiva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolCursiva.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolCursiva.Image = CType(resources.GetObject("ToolCursiva.Image"), System.Drawing.Image)
        Me.ToolCursiva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolCursiva.Name = "ToolCursiva"
        Me.ToolCursiva.Size = New System.Drawing.Size(23, 22)
        Me.ToolCursiva.Text = "K"
        Me.ToolCursiva.ToolTipText = "Fuente Cursiva"
        '
        'ToolSubrayado
        '
        Me.ToolSubrayado.CheckOnClick = True
        Me.ToolSubrayado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolSubrayado.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ToolSubrayado.Image = CType(resources.GetObject("ToolSubrayado.Image"), System.Drawing.Image)
        Me.ToolSubrayado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolSubrayado.Name = "ToolSubrayado"
        Me.ToolSubrayado.Size = New System.Drawing.Size(23, 22)
        Me.ToolSubrayado.Text = "S"
        Me.ToolSubrayado.ToolTipText = "Fuente Subrayada"
        '
        'ToolForeColor
        '
        Me.ToolForeColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolForeColor.Image = CType(resources.GetObject("ToolForeColor.Image"), System.Drawing.Image)
        Me.ToolForeColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolForeColor.Name = "ToolForeColor"
        Me.ToolForeColor.Size = New System.Drawing.Size(23, 22)
        Me.ToolForeColor.Text = "Color Fuente"
        Me.ToolForeColor.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolForeColor.ToolTipText = "Cambia el color del texto seleccioando"
        '
        'ToolBackColor
        '
        Me.ToolBackColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolBackColor.Image = CType(resources.GetObject("ToolBackColor.Image"), System.Drawing.Image)
        Me.ToolBackColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBackColor.Name = "ToolBackColor"
        Me.ToolBackColor.Size = New System.Drawing.Size(23, 22)
        Me.ToolBackColor.Text = "Color Fondo de Fuente"
        Me.ToolBackColor.ToolTipText = "Cambia el Color de fondo del texto seleccionado"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolUndo
        '
        Me.ToolUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolUndo.Image = CType(resources.GetObject("ToolUndo.Image"), System.Drawing.Image)
        Me.ToolUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolUndo.Name = "ToolUndo"
        Me.ToolUndo.Size = New System.Drawing.Size(23, 22)
        Me.ToolUndo.Text = "Deshacer último cambio"
        '
        'ToolRedo
        '
        Me.ToolRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolRedo.Image = CType(resources.GetObject("ToolRedo.Image"), System.Drawing.Image)
        Me.ToolRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolRedo.Name = "ToolRedo"
        Me.ToolRedo.Size = New System.Drawing.Size(23, 22)
        Me.ToolRedo.Text = "Rehacer último Cambio"
        '
        'ToolCopy
        '
        Me.ToolCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolCopy.Image = CType(resources.GetObject("ToolCopy.Image"), System.Drawing.Image)
        Me.ToolCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolCopy.Name = "ToolCopy"
        Me.ToolCopy.Size = New System.Drawing.Size(23, 22)
        Me.ToolCopy.Text = "Copiar"
        '
        'ToolCut
        '
        Me.ToolCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolCut.Image = CType(resources.GetObject("ToolCut.Image"), System.Drawing.Image)
        Me.ToolCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolCut.Name = "ToolCut"
        Me.ToolCut.Size = New System.Drawing.Size(23, 22)
        Me.ToolCut.Text = "Cortar"
        '
        'ToolPaste
        '
        Me.ToolPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolPaste.Image = CType(resources.GetObject("ToolPaste.Image"), System.Drawing.Image)
        Me.ToolPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolPaste.Name = "ToolPaste"
        Me.ToolPaste.Size = New System.Drawing.Size(23, 22)
        Me.ToolPaste.Text = "Pegar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolBulletList
        '
        Me.ToolBulletList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolBulletList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBulletNormal, Me.MnuBulletNumeric, Me.MnuBulletLower, Me.MnuBulletUpper, Me.MnuRomanLower, Me.MnuRomanUpper, Me.MnuSeparator1, Me.MnuRemoveBullet})
        Me.ToolBulletList.Image = CType(resources.GetObject("ToolBulletList.Image"), System.Drawing.Image)
        Me.ToolBulletList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolBulletList.Name = "ToolBulletList"
        Me.ToolBulletList.Size = New System.Drawing.Size(29, 22)
        Me.ToolBulletList.Text = "Selecciona un formato de lista"
        '
        'MnuBulletNormal
        '
        Me.MnuBulletNormal.Name = "MnuBulletNormal"
        Me.MnuBulletNormal.Size = New System.Drawing.Size(241, 22)
        Me.MnuBulletNormal.Text = "Lista simple"
        '
        'MnuBulletNumeric
        '
        Me.MnuBulletNumeric.Name = "MnuBulletNumeric"
        Me.MnuBulletNumeric.Size = New System.Drawing.Size(241, 22)
        Me.MnuBulletNumeric.Text = "Lista Numerada"
        '
        'MnuBulletLower
        '
        Me.MnuBulletLower.Name = "MnuBulletLower"
        Me.MnuBulletLower.Size = New System.Drawing.Size(241, 22)
        Me.MnuBulletLower.Text = "Letras Minúsculas"
        '
        'MnuBulletUpper
        '
        Me.MnuBulletUpper.Name = "MnuBulletUpper"
        Me.MnuBulletUpper.Size = New System.Drawing.Size(241, 22)
        Me.MnuBulletUpper.Text = "Letras Mayúsculas"
        '
        'MnuRomanLower
        '
        Me.MnuRomanLower.Name = "MnuRomanLower"
        Me.MnuRomanLower.Size = New System.Drawing.Size(241, 22)
        Me.MnuRomanLower.Text = "Número Romanos Minúsculas"
        '
        'MnuRomanUpper
        '
        Me.MnuRomanUpper.Name = "MnuRomanUpper"
        Me.MnuRomanUpper.Size = New System.Drawing.Size(241, 22)
        Me.MnuRomanUpper.Text = "Números Romanos Mayúsculas"
        '
        'MnuSeparator1
        '
        Me.MnuSeparator1.Name = "MnuSeparator1"
        Me.MnuSeparator1.Size = New System.Drawing.Size(238, 6)
        '
        'MnuRemoveBullet
        '
        Me.MnuRemoveBullet.Name = "MnuRemoveBullet"
        Me.MnuRemoveBullet.Size = New System.Drawing.Size(241, 22)
        Me.MnuRemoveBullet.Text = "Quitar Lista"
        '
        'ToolIndent
        '
        Me.ToolIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolIndent.Image = CType(resources.GetObject("ToolIndent.Image"), System.Drawing.Image)
        Me.ToolIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolIndent.Name = "ToolIndent"
        Me.ToolIndent.Size = New System.Drawing.Size(23, 22)
        Me.ToolIndent.Text = "Aumentar Sangría"
        '
        'ToolOutdent
        '
        Me.ToolOutdent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolOutdent.Image = CType(resources.GetObject("ToolOutdent.Image"), System.Drawing.Image)
        Me.ToolOutdent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolOutdent.Name = "ToolOutdent"
        Me.ToolOutdent.Size = New System.Drawing.Size(23, 22)
        Me.ToolOutdent.Text = "Reducir Sangría"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolAlignLeft
        '
        Me.ToolAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolAlignLeft.Image = CType(resources.GetObject("ToolAlignLeft.Image"), System.Drawing.Image)
        Me.ToolAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolAlignLeft.Name = "ToolAlignLeft"
        Me.ToolAlignLeft.Size = New System.Drawing.Size(23, 22)
        Me.ToolAlignLeft.Text = "ToolStripButton1"
        '
        'ToolAlignCenter
        '
        Me.ToolAlignCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolAlignCenter.Image = CType(resources.GetObject("ToolAlignCenter.Image"), System.Drawing.Image)
        Me.ToolAlignCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolAlignCenter.Name = "ToolAlignCenter"
        Me.ToolAlignCenter.Size = New System.Drawing.Size(23, 22)
        Me.ToolAlignCenter.Text = "ToolStripButton2"
        '
        'ToolAlignRight
        '
        Me.ToolAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolAlignRight.Image = CType(resources.GetObject("ToolAlignRight.Image"), System.Drawing.Image)
        Me.ToolAlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolAlignRight.Name = "ToolAlignRight"
        Me.ToolAlignRight.Size = New System.Drawing.Size(23, 22)
        Me.ToolAlignRight.Text = "ToolStripButton3"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolAddImage
        '
        Me.ToolAddImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolAddImage.Image = CType(resources.GetObject("ToolAddImage.Image"), System.Drawing.Image)
        Me.ToolAddImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolAddImage.Name = "ToolAddImage"
        Me.ToolAddImage.Size = New System.Drawing.Size(23, 22)
        Me.ToolAddImage.Text = "Insertar Imágen"
        '
        'ToolAddObject
        '
        Me.ToolAddObject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolAddObject.Image = CType(resources.GetObject("ToolAddObject.Image"), System.Drawing.Image)
        Me.ToolAddObject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolAddObject.Name = "ToolAddObject"
        Me.ToolAddObject.Size = New System.Drawing.Size(23, 22)
        Me.ToolAddObject.Text = "Insertar Objeto"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolZoomOut
        '
        Me.ToolZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolZoomOut.Image = CType(resources.GetObject("ToolZoomOut.Image"), System.Drawing.Image)
        Me.ToolZoomOut.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolZoomOut.Name = "ToolZoomOut"
        Me.ToolZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.ToolZoomOut.Text = "Reducir Zoom"
        '
        'ToolZoomIn
        '
        Me.ToolZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolZoomIn.Image = CType(resources.GetObject("ToolZoomIn.Image"), System.Drawing.Image)
        Me.ToolZoomIn.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolZoomIn.Name = "ToolZoomIn"
        Me.ToolZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.ToolZoomIn.Text = "Aumentar Zoom"
        '
        'LblZoom
        '
        Me.LblZoom.Name = "LblZoom"
        Me.LblZoom.Size = New System.Drawing.Size(35, 22)
        Me.LblZoom.Text = "100%"
        '
        'ToolPrint
        '
        Me.ToolPrint.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolPrint.Image = CType(resources.GetObject("ToolPrint.Image"), System.Drawing.Image)
        Me.ToolPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolPrint.Name = "ToolPrint"
        Me.ToolPrint.Size = New System.Drawing.Size(23, 22)
        Me.ToolPrint.Text = "Imprimir Documento"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolSave
        '
        Me.ToolSave.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolSave.Image = CType(resources.GetObject("ToolSave.Image"), System.Drawing.Image)
        Me.ToolSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolSave.Name = "ToolSave"
        Me.ToolSave.Size = New System.Drawing.Size(23, 22)
        Me.ToolSave.Text = "Guardar como"
        '
        'ToolOpen
        '
        Me.ToolOpen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolOpen.Image = CType(resources.GetObject("ToolOpen.Image"), System.Drawing.Image)
        Me.ToolOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolOpen.Name = "ToolOpen"
        Me.ToolOpen.Size = New System.Drawing.Size(23, 22)
        Me.ToolOpen.Text = "Abrir documento"
        '
        'PrintDocument
        '
        Me.PrintDocument.DocumentName = "Rtf_Document"
        '
        'RichTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.MainToolBox)
        Me.Controls.Add(Me.RtBox)
        Me.Name = "RichTextBox"
        Me.Size = New System.Drawing.Size(982, 395)
        Me.MainToolBox.ResumeLayout(False)
        Me.MainToolBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainToolBox As ToolStrip
    Friend WithEvents RtBox As System.Windows.Forms.RichTextBox
    Friend WithEvents LblFuente As ToolStripLabel
    Friend WithEvents CmbFontSize As ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolNegrita As ToolStripButton
    Friend WithEvents ToolCursiva As ToolStripButton
    Friend WithEvents ToolSubrayado As ToolStripButton
    Friend WithEvents ToolForeColor As ToolStripButton
    Friend WithEvents ToolBackColor As ToolStripButton
    Friend WithEvents ToolIndent As ToolStripButton
    Friend WithEvents ToolBulletList As ToolStripDropDownButton
    Friend WithEvents MnuBulletNormal As ToolStripMenuItem
    Friend WithEvents MnuBulletNumeric As ToolStripMenuItem
    Friend WithEvents MnuBulletLower As ToolStripMenuItem
    Friend WithEvents MnuBulletUpper As ToolStripMenuItem
    Friend WithEvents MnuSeparator1 As ToolStripSeparator
    Friend WithEvents MnuRemoveBullet As ToolStripMenuItem
    Friend WithEvents ToolOutdent As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolAlignLeft As ToolStripButton
    Friend WithEvents ToolAlignCenter As ToolStripButton
    Friend WithEvents ToolAlignRight As ToolStripButton
    Friend WithEvents ToolRedo As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolUndo As ToolStripButton
    Friend WithEvents ToolCopy As ToolStripButton
    Friend WithEvents ToolCut As ToolStripButton
    Friend WithEvents ToolPaste As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolAddImage As ToolStripButton
    Friend WithEvents ToolAddObject As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolZoomIn As ToolStripButton
    Friend WithEvents ToolZoomOut As ToolStripButton
    Friend WithEvents LblZoom As ToolStripLabel
    Friend WithEvents CmbFont As ToolStripComboBox
    Friend WithEvents MnuRomanLower As ToolStripMenuItem
    Friend WithEvents MnuRomanUpper As ToolStripMenuItem
    Friend WithEvents ToolPrint As ToolStripButton
    Friend WithEvents PrintDocument As Printing.PrintDocument
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents ToolSave As ToolStripButton
    Friend WithEvents ToolOpen As ToolStripButton
    Friend WithEvents ClipboardMonitor As Pribeza.WinForms.ClipboardMonitor
End Class
End Namespace
