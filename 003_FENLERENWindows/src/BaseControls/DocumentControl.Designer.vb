Namespace BaseControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentControl
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentControl))
        Me.SplitDocumentacion = New System.Windows.Forms.SplitContainer()
        Me.LstDocumentos = New Pribeza.WinForms.ListView()
        Me.ClNombreDoc = New System.Windows.Forms.ColumnHeader()
        Me.ClExtDoc = New System.Windows.Forms.ColumnHeader()
        Me.ClFechaDoc = New System.Windows.Forms.ColumnHeader()
        Me.ClSizeDoc = New System.Windows.Forms.ColumnHeader()
        Me.ClNotasDoc = New System.Windows.Forms.ColumnHeader()
        Me.ContextDocumentos = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CtxAddDocument = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxEditDocument = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxRemoveDocument = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CtxViewDocument = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxSaveDocument = New System.Windows.Forms.ToolStripMenuItem()
        Me.IlDocumentos = New System.Windows.Forms.ImageList(Me.components)
        Me.TsDocumentos = New System.Windows.Forms.ToolStrip()
        Me.LblDocumentos = New System.Windows.Forms.ToolStripLabel()
        Me.TsPreviewPanel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsEmail = New System.Windows.Forms.ToolStripButton()
        Me.TsImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsSaveDocument = New System.Windows.Forms.ToolStripButton()
        Me.TsOpenDocument = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsRemoveDocument = New System.Windows.Forms.ToolStripButton()
        Me.TsEditDocument = New System.Windows.Forms.ToolStripButton()
        Me.TsPaste = New System.Windows.Forms.ToolStripButton()
        Me.TsAddDocument = New System.Windows.Forms.ToolStripButton()
        Me.PreviewPanel = New Pribeza.WinForms.PreviewHandlerHost()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TDocumentos = New FENLEREN.Data.Maestros.Otros.Documentos()
        Me.ClipboardMonitor = New Pribeza.WinForms.ClipboardMonitor()
        CType(Me.SplitDocumentacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitDocumentacion.Panel1.SuspendLayout()
        Me.SplitDocumentacion.Panel2.SuspendLayout()
        Me.SplitDocumentacion.SuspendLayout()
        Me.ContextDocumentos.SuspendLayout()
        Me.TsDocumentos.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitDocumentacion
        '
        Me.SplitDocumentacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitDocumentacion.Location = New System.Drawing.Point(0, 0)
        Me.SplitDocumentacion.Name = "SplitDocumentacion"
        '
        'SplitDocumentacion.Panel1
        '
        Me.SplitDocumentacion.Panel1.Controls.Add(Me.LstDocumentos)
        Me.SplitDocumentacion.Panel1.Controls.Add(Me.TsDocumentos)
        '
        'SplitDocumentacion.Panel2
        '
        Me.SplitDocumentacion.Panel2.Controls.Add(Me.PreviewPanel)
        Me.SplitDocumentacion.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitDocumentacion.Size = New System.Drawing.Size(996, 553)
        Me.SplitDocumentacion.SplitterDistance = 490
        Me.SplitDocumentacion.TabIndex = 4
        '
        'LstDocumentos
        '
        Me.LstDocumentos.AllowDrop = True
        Me.LstDocumentos.AllowRemove = False
        Me.LstDocumentos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClNombreDoc, Me.ClExtDoc, Me.ClFechaDoc, Me.ClSizeDoc, Me.ClNotasDoc})
        Me.LstDocumentos.ContextMenuStrip = Me.ContextDocumentos
        Me.LstDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDocumentos.FullRowSelect = True
        Me.LstDocumentos.HideSelection = False
        Me.LstDocumentos.Location = New System.Drawing.Point(0, 25)
        Me.LstDocumentos.Name = "LstDocumentos"
        Me.LstDocumentos.Size = New System.Drawing.Size(490, 528)
        Me.LstDocumentos.SmallImageList = Me.IlDocumentos
        Me.LstDocumentos.TabIndex = 2
        Me.LstDocumentos.UseCompatibleStateImageBehavior = False
        Me.LstDocumentos.View = System.Windows.Forms.View.Details
        Me.LstDocumentos.SetHeaderToolTip(Me.ClNombreDoc, "Nombre descriptivo del documento")
        Me.LstDocumentos.SetSortDataType(Me.ClNombreDoc, "String")
        Me.ClNombreDoc.Text = "Descripción"
        Me.ClNombreDoc.Width = 537
        Me.LstDocumentos.SetHeaderToolTip(Me.ClExtDoc, "Descripción del tipo de archivo proporcionada por Microsoft Windows")
        Me.LstDocumentos.SetSortDataType(Me.ClExtDoc, "String")
        Me.ClExtDoc.Text = "Tipo Archivo"
        Me.ClExtDoc.Width = 84
        Me.LstDocumentos.SetHeaderToolTip(Me.ClFechaDoc, "Fecha en la que el documento ha sido agregado al sistema")
        Me.LstDocumentos.SetSortDataType(Me.ClFechaDoc, "DateTime")
        Me.ClFechaDoc.Text = "Fecha"
        Me.ClFechaDoc.Width = 118
        Me.LstDocumentos.SetHeaderToolTip(Me.ClSizeDoc, "Tamaño del documento")
        Me.LstDocumentos.SetSortDataType(Me.ClSizeDoc, "String")
        Me.ClSizeDoc.Text = "Tamaño"
        Me.ClSizeDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClSizeDoc.Width = 109
        Me.LstDocumentos.SetHeaderToolTip(Me.ClNotasDoc, "Notas asociadas al documento")
        Me.LstDocumentos.SetSortDataType(Me.ClNotasDoc, "String")
        Me.ClNotasDoc.Text = "Notas"
        '
        'ContextDocumentos
        '
        Me.ContextDocumentos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CtxAddDocument, Me.CtxEditDocument, Me.CtxRemoveDocument, Me.CtxSeparator, Me.CtxViewDocument, Me.CtxSaveDocument})
        Me.ContextDocumentos.Name = "ContextDocumentos"
        Me.ContextDocumentos.Size = New System.Drawing.Size(189, 120)
        '
        'CtxAddDocument
        '
        Me.CtxAddDocument.Image = My.Resources.Resources.Edit_Add
        Me.CtxAddDocument.Name = "CtxAddDocument"
        Me.CtxAddDocument.Size = New System.Drawing.Size(188, 22)
        Me.CtxAddDocument.Text = "Agregar Documento"
        '
        'CtxEditDocument
        '
        Me.CtxEditDocument.Enabled = False
        Me.CtxEditDocument.Image = My.Resources.Resources.Edit
        Me.CtxEditDocument.Name = "CtxEditDocument"
        Me.CtxEditDocument.Size = New System.Drawing.Size(188, 22)
        Me.CtxEditDocument.Text = "Cambiar Descripción"
        '
        'CtxRemoveDocument
        '
        Me.CtxRemoveDocument.Enabled = False
        Me.CtxRemoveDocument.Image = My.Resources.Resources.Remove
        Me.CtxRemoveDocument.Name = "CtxRemoveDocument"
        Me.CtxRemoveDocument.Size = New System.Drawing.Size(188, 22)
        Me.CtxRemoveDocument.Text = "Eliminar Documento"
        '
        'CtxSeparator
        '
        Me.CtxSeparator.Name = "CtxSeparator"
        Me.CtxSeparator.Size = New System.Drawing.Size(185, 6)
        '
        'CtxViewDocument
        '
        Me.CtxViewDocument.Enabled = False
        Me.CtxViewDocument.Image = My.Resources.Resources.Preview_small
        Me.CtxViewDocument.Name = "CtxViewDocument"
        Me.CtxViewDocument.Size = New System.Drawing.Size(188, 22)
        Me.CtxViewDocument.Text = "Visualizar documento"
        '
        'CtxSaveDocument
        '
        Me.CtxSaveDocument.Enabled = False
        Me.CtxSaveDocument.Image = My.Resources.Resources.Save_as
        Me.CtxSaveDocument.Name = "CtxSaveDocument"
        Me.CtxSaveDocument.Size = New System.Drawing.Size(188, 22)
        Me.CtxSaveDocument.Text = "Exportar Documento"
        '
        'IlDocumentos
        '
        Me.IlDocumentos.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.IlDocumentos.ImageSize = New System.Drawing.Size(16, 16)
        Me.IlDocumentos.TransparentColor = System.Drawing.Color.Transparent
        '
        'TsDocumentos
        '
        Me.TsDocumentos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TsDocumentos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblDocumentos, Me.TsPreviewPanel, Me.ToolStripSeparator2, Me.TsEmail, Me.TsImprimir, Me.ToolStripSeparator3, Me.TsSaveDocument, Me.TsOpenDocument, Me.ToolStripSeparator1, Me.TsRemoveDocument, Me.TsEditDocument, Me.TsPaste, Me.TsAddDocument})
        Me.TsDocumentos.Location = New System.Drawing.Point(0, 0)
        Me.TsDocumentos.Name = "TsDocumentos"
        Me.TsDocumentos.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TsDocumentos.Size = New System.Drawing.Size(490, 25)
        Me.TsDocumentos.TabIndex = 1
        Me.TsDocumentos.Text = "ToolStrip1"
        '
        'LblDocumentos
        '
        Me.LblDocumentos.Name = "LblDocumentos"
        Me.LblDocumentos.Size = New System.Drawing.Size(118, 22)
        Me.LblDocumentos.Text = "Lista de Documentos"
        '
        'TsPreviewPanel
        '
        Me.TsPreviewPanel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsPreviewPanel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPreviewPanel.Image = My.Resources.Resources.Preview_small
        Me.TsPreviewPanel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPreviewPanel.Name = "TsPreviewPanel"
        Me.TsPreviewPanel.Size = New System.Drawing.Size(23, 22)
        Me.TsPreviewPanel.Text = "Mostrar / Ocultar panel de previsualización"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TsEmail
        '
        Me.TsEmail.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsEmail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsEmail.Enabled = False
        Me.TsEmail.Image = My.Resources.Resources.mail_send
        Me.TsEmail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEmail.Name = "TsEmail"
        Me.TsEmail.Size = New System.Drawing.Size(23, 22)
        Me.TsEmail.Text = "Enviar por email"
        Me.TsEmail.ToolTipText = "Enviar E-Mail con el Archivo Adjunto (F9)"
        '
        'TsImprimir
        '
        Me.TsImprimir.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsImprimir.Enabled = False
        Me.TsImprimir.Image = My.Resources.Resources.Printer
        Me.TsImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsImprimir.Name = "TsImprimir"
        Me.TsImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TsImprimir.Text = "Imprimir"
        Me.TsImprimir.ToolTipText = "imprimir el archivo (F8)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TsSaveDocument
        '
        Me.TsSaveDocument.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsSaveDocument.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsSaveDocument.Enabled = False
        Me.TsSaveDocument.Image = My.Resources.Resources.Save_as
        Me.TsSaveDocument.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSaveDocument.Name = "TsSaveDocument"
        Me.TsSaveDocument.Size = New System.Drawing.Size(23, 22)
        Me.TsSaveDocument.Text = "Guardar documento como..."
        Me.TsSaveDocument.ToolTipText = "Guardar documento como... (CTRL + S)"
        '
        'TsOpenDocument
        '
        Me.TsOpenDocument.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsOpenDocument.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsOpenDocument.Enabled = False
        Me.TsOpenDocument.Image = My.Resources.Resources.FullView_16x16
        Me.TsOpenDocument.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsOpenDocument.Name = "TsOpenDocument"
        Me.TsOpenDocument.Size = New System.Drawing.Size(23, 22)
        Me.TsOpenDocument.Text = "Abrir documento"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TsRemoveDocument
        '
        Me.TsRemoveDocument.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsRemoveDocument.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRemoveDocument.Enabled = False
        Me.TsRemoveDocument.Image = My.Resources.Resources.Remove
        Me.TsRemoveDocument.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRemoveDocument.Name = "TsRemoveDocument"
        Me.TsRemoveDocument.Size = New System.Drawing.Size(23, 22)
        Me.TsRemoveDocument.Text = "Borrar documento"
        Me.TsRemoveDocument.ToolTipText = "Borrar documento (Suprimir/DEL)"
        '
        'TsEditDocument
        '
        Me.TsEditDocument.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsEditDocument.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsEditDocument.Enabled = False
        Me.TsEditDocument.Image = My.Resources.Resources.Edit
        Me.TsEditDocument.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEditDocument.Name = "TsEditDocument"
        Me.TsEditDocument.Size = New System.Drawing.Size(23, 22)
        Me.TsEditDocument.Text = "Modificar metadatos del documento"
        Me.TsEditDocument.ToolTipText = "Modificar metadatos del documento (F2)"
        '
        'TsPaste
        '
        Me.TsPaste.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPaste.Image = CType(resources.GetObject("TsPaste.Image"), System.Drawing.Image)
        Me.TsPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPaste.Name = "TsPaste"
        Me.TsPaste.Size = New System.Drawing.Size(23, 22)
        Me.TsPaste.Text = "Pegar"
        Me.TsPaste.ToolTipText = "Pegar (CTRL + V)"
        '
        'TsAddDocument
        '
        Me.TsAddDocument.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsAddDocument.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAddDocument.Image = My.Resources.Resources.Edit_Add
        Me.TsAddDocument.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAddDocument.Name = "TsAddDocument"
        Me.TsAddDocument.Size = New System.Drawing.Size(23, 22)
        Me.TsAddDocument.Text = "Agregar documento"
        Me.TsAddDocument.ToolTipText = "Agregar documento (CTRL + Insert)"
        '
        'PreviewPanel
        '
        Me.PreviewPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PreviewPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewPanel.Location = New System.Drawing.Point(0, 25)
        Me.PreviewPanel.Name = "PreviewPanel"
        Me.PreviewPanel.Size = New System.Drawing.Size(502, 528)
        Me.PreviewPanel.TabIndex = 0
        Me.PreviewPanel.Text = "PreviewHandlerHost1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(502, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripLabel1.Text = "Vista Previa"
        '
        'TDocumentos
        '
        Me.TDocumentos.MaxIdLenght = CType(10, Byte)
        Me.TDocumentos.QuickMaxRegisters = CType(30, Short)
        Me.TDocumentos.TableName = "Documentos"
        '
        'DocumentControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitDocumentacion)
        Me.Name = "DocumentControl"
        Me.Size = New System.Drawing.Size(996, 553)
        Me.SplitDocumentacion.Panel1.ResumeLayout(False)
        Me.SplitDocumentacion.Panel1.PerformLayout()
        Me.SplitDocumentacion.Panel2.ResumeLayout(False)
        Me.SplitDocumentacion.Panel2.PerformLayout()
        CType(Me.SplitDocumentacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitDocumentacion.ResumeLayout(False)
        Me.ContextDocumentos.ResumeLayout(False)
        Me.TsDocumentos.ResumeLayout(False)
        Me.TsDocumentos.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents SplitDocumentacion As System.Windows.Forms.SplitContainer
    Protected Friend WithEvents LstDocumentos As Pribeza.WinForms.ListView
    Protected Friend WithEvents ClNombreDoc As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClExtDoc As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFechaDoc As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClSizeDoc As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TsDocumentos As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents LblDocumentos As System.Windows.Forms.ToolStripLabel
    Protected Friend WithEvents TsSaveDocument As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsOpenDocument As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsRemoveDocument As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsEditDocument As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsAddDocument As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents PreviewPanel As Pribeza.WinForms.PreviewHandlerHost
    Protected Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Protected Friend WithEvents TsPreviewPanel As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents ContextDocumentos As System.Windows.Forms.ContextMenuStrip
    Protected Friend WithEvents CtxAddDocument As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxEditDocument As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxRemoveDocument As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxSeparator As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CtxViewDocument As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents CtxSaveDocument As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents IlDocumentos As System.Windows.Forms.ImageList
    Protected Friend WithEvents TDocumentos As FENLEREN.Data.Maestros.Otros.Documentos
    Protected Friend WithEvents ClNotasDoc As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsImprimir As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsEmail As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClipboardMonitor As Pribeza.WinForms.ClipboardMonitor
    Protected Friend WithEvents TsPaste As System.Windows.Forms.ToolStripButton
End Class
End Namespace
