Namespace Movimientos.Compras
Partial Class FrmDevolucionesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDevolucionesCompra))
        Me.TxtLiquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLiquido.DataBaseField = "Liquido"
        Me.TxtLiquido.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtLiquido.Decimals = CType(2, Byte)
        Me.TxtLiquido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLiquido.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLiquido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLiquido.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtLiquido.Location = New System.Drawing.Point(0, 0)
        Me.TxtLiquido.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtLiquido.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtLiquido.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtLiquido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtLiquido.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtLiquido.Name = "TxtLiquido"
        Me.TxtLiquido.ReadOnly = True
        Me.TxtLiquido.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtLiquido.Size = New System.Drawing.Size(156, 20)
        Me.TxtLiquido.TabIndex = 0
        Me.TxtLiquido.TabStop = False
        Me.TxtLiquido.Text = "0,00"
        Me.TxtLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtLiquido, "Importe líquido de la compra (TOTAL)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye l" & _
        "os Descuentos General y de Pronto Pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluy" & _
        "e los Gastos Financieros y los Portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye l" & _
        "os Impuestos.")
        Me.TxtLiquido.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
        '
        'TxtApCodFPag
        '
        Me.TxtApCodFPag.BackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.DataBaseField = Nothing
        Me.TxtApCodFPag.DataBaseValue = ""
        Me.TxtApCodFPag.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApCodFPag.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApCodFPag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApCodFPag.Location = New System.Drawing.Point(113, 19)
        Me.TxtApCodFPag.Name = "TxtApCodFPag"
        Me.TxtApCodFPag.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.RelatedForm = Nothing
        Me.TxtApCodFPag.RelatedTable = Nothing
        Me.TxtApCodFPag.Size = New System.Drawing.Size(68, 20)
        Me.TxtApCodFPag.TabIndex = 12
        '
        'TctCodPrv
        '
        Me.TctCodPrv.BackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.DataBaseField = "CodPrv"
        Me.TctCodPrv.DataBaseValue = ""
        Me.TctCodPrv.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TctCodPrv.FocusedBackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TctCodPrv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TctCodPrv.Location = New System.Drawing.Point(291, 24)
        Me.TctCodPrv.Name = "TctCodPrv"
        Me.TctCodPrv.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.RelatedForm = Nothing
        Me.TctCodPrv.RelatedTable = Nothing
        Me.TctCodPrv.Size = New System.Drawing.Size(74, 20)
        Me.TctCodPrv.TabIndex = 7
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpDevolucion)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1184, 530)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpDevolucion
        '
        Me.TbpDevolucion.AutoScroll = True
        Me.TbpDevolucion.AutoScrollMinSize = New System.Drawing.Size(1100, 500)
        Me.TbpDevolucion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDevolucion.Controls.Add(Me.MainLayout)
        Me.TbpDevolucion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDevolucion.Name = "TbpDevolucion"
        Me.TbpDevolucion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDevolucion.Size = New System.Drawing.Size(1176, 504)
        Me.TbpDevolucion.TabIndex = 0
        Me.TbpDevolucion.Text = "Devolución de Compra"
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(1176, 504)
        Me.TbpDocumentacion.TabIndex = 1
        Me.TbpDocumentacion.Text = "Documentación"
        Me.TbpDocumentacion.UseVisualStyleBackColor = True
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "DevCompra"
        Me.DcDocumentos.DataBaseKey = Nothing
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(1170, 498)
        Me.DcDocumentos.TabIndex = 0
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdPrintPreview
        '
        Me.CmdPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPreview.Image = My.Resources.Resources.PrintPreview
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(40, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(40, 28)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'ToolSeparator2
        '
        Me.ToolSeparator2.Name = "ToolSeparator2"
        Me.ToolSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsClonaDevolucion
        '
        Me.TsClonaDevolucion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsClonaDevolucion.Image = My.Resources.Resources.copy
        Me.TsClonaDevolucion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsClonaDevolucion.Name = "TsClonaDevolucion"
        Me.TsClonaDevolucion.Size = New System.Drawing.Size(28, 28)
        Me.TsClonaDevolucion.Text = "Duplicar Devolución"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.TsPrintMany, Me.ToolSeparator2, Me.TsClonaDevolucion, Me.ToolStripSeparator1, Me.TsConformar, Me.ToolStripSeparator2, Me.TsbExtracto})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1184, 31)
        Me.SecondaryStrip.TabIndex = 8
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'TsPrintMany
        '
        Me.TsPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintMany.Image = My.Resources.Resources.PrintMultiDocs
        Me.TsPrintMany.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintMany.Name = "TsPrintMany"
        Me.TsPrintMany.Size = New System.Drawing.Size(28, 28)
        Me.TsPrintMany.Text = "Diálogo de impresión de múltiples documentos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsConformar
        '
        Me.TsConformar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsConformar.Image = My.Resources.Resources.Contabilizar
        Me.TsConformar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsConformar.Name = "TsConformar"
        Me.TsConformar.Size = New System.Drawing.Size(28, 28)
        Me.TsConformar.Text = "Conformar la devolución de compra"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsbExtracto
        '
        Me.TsbExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbExtracto.Image = My.Resources.Resources.Extracto
        Me.TsbExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbExtracto.Name = "TsbExtracto"
        Me.TsbExtracto.Size = New System.Drawing.Size(28, 28)
        Me.TsbExtracto.Text = "Ver extracto"
        '
        'TDevolucionesCompra
        '
        Me.TDevolucionesCompra.MaxIdLenght = CType(10, Byte)
        Me.TDevolucionesCompra.QuickMaxRegisters = CType(30, Short)
        Me.TDevolucionesCompra.TableName = "DevolucionesCompra"
        '
        'LblTotalPortes
        '
        Me.LblTotalPortes.AutoSize = True
        Me.LblTotalPortes.BackColor = System.Drawing.Color.LightBlue
        Me.LblTotalPortes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotalPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotalPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTotalPortes.ForeColor = System.Drawing.Color.Navy
        Me.LblTotalPortes.Location = New System.Drawing.Point(495, 3)
        Me.LblTotalPortes.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblTotalPortes.Name = "LblTotalPortes"
        Me.LblTotalPortes.Size = New System.Drawing.Size(92, 18)
        Me.LblTotalPortes.TabIndex = 10
        Me.LblTotalPortes.Text = "Portes"
        Me.LblTotalPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTotalPortes
        '
        Me.TxtTotalPortes.BackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalPortes.DataBaseField = ""
        Me.TxtTotalPortes.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotalPortes.Decimals = CType(2, Byte)
        Me.TxtTotalPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTotalPortes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotalPortes.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtTotalPortes.Location = New System.Drawing.Point(495, 21)
        Me.TxtTotalPortes.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtTotalPortes.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalPortes.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTotalPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotalPortes.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtTotalPortes.Name = "TxtTotalPortes"
        Me.TxtTotalPortes.ReadOnly = True
        Me.TxtTotalPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTotalPortes.Size = New System.Drawing.Size(92, 20)
        Me.TxtTotalPortes.TabIndex = 11
        Me.TxtTotalPortes.TabStop = False
        Me.TxtTotalPortes.Text = "0,00"
        Me.TxtTotalPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotalPortes.Value = New System.Nullable(Of Decimal)(New Decimal(New Integer() {0, 0, 0, 131072}))
        '
        'FrmDevolucionesCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1184, 561)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TDevolucionesCompra
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmDevolucionesCompra"
        Me.Text = "Devoluciones de Compra"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row00.ResumeLayout(False)
        Me.Row00.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.MoreDataTabControl.ResumeLayout(False)
        Me.TbpDatosGenerales.ResumeLayout(False)
        Me.Row10.ResumeLayout(False)
        Me.Row11.ResumeLayout(False)
        Me.Row11.PerformLayout()
        Me.Row12.ResumeLayout(False)
        Me.Row12.PerformLayout()
        Me.Row13.ResumeLayout(False)
        Me.Row13.PerformLayout()
        Me.Row14.ResumeLayout(False)
        Me.Row14.PerformLayout()
        Me.TbpDatosProveedor.ResumeLayout(False)
        Me.Row20.ResumeLayout(False)
        Me.Row21.ResumeLayout(False)
        Me.Row21.PerformLayout()
        Me.Row22.ResumeLayout(False)
        Me.Row22.PerformLayout()
        Me.Row23.ResumeLayout(False)
        Me.Row23.PerformLayout()
        Me.Row24.ResumeLayout(False)
        Me.Row24.PerformLayout()
        Me.TbpTransporte.ResumeLayout(False)
        Me.Row50.ResumeLayout(False)
        Me.Row53.ResumeLayout(False)
        Me.Row53.PerformLayout()
        Me.Row51.ResumeLayout(False)
        Me.Row51.PerformLayout()
        Me.TbpObservaciones.ResumeLayout(False)
        Me.Row30.ResumeLayout(False)
        Me.Row30.PerformLayout()
        Me.TbpFacturas.ResumeLayout(False)
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutTotales.ResumeLayout(False)
        Me.LayoutTotales.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpDevolucion.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
