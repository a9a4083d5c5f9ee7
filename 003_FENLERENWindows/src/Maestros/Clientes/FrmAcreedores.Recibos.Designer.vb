Namespace Maestros.Clientes
Partial Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAcreedores))
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        '
        'RtbObservaciones
        '
        Me.RtbObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft Sa" & _
            "ns Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.ShowAddObjectButton = False
        Me.RtbObservaciones.Size = New System.Drawing.Size(864, 543)
        Me.RtbObservaciones.TabIndex = 2
        Me.RtbObservaciones.TabStop = False
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.AutoScroll = True
        Me.TbpDocumentacion.AutoScrollMinSize = New System.Drawing.Size(640, 480)
        Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(876, 555)
        Me.TbpDocumentacion.TabIndex = 2
        Me.TbpDocumentacion.Text = "Documentación"
        Me.TbpDocumentacion.UseVisualStyleBackColor = True
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "Proveedor"
        Me.DcDocumentos.DataBaseKey = "EsAcreedor"
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(870, 549)
        Me.DcDocumentos.TabIndex = 0
        '
        'TbpRecibos
        '
        Me.TbpRecibos.Controls.Add(Me.tlpRecibos)
        Me.TbpRecibos.Location = New System.Drawing.Point(4, 22)
        Me.TbpRecibos.Name = "TbpRecibos"
        Me.TbpRecibos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpRecibos.Size = New System.Drawing.Size(876, 555)
        Me.TbpRecibos.TabIndex = 4
        Me.TbpRecibos.Text = "Recibos pago"
        Me.TbpRecibos.UseVisualStyleBackColor = True
        '
        'tlpRecibos
        '
        Me.tlpRecibos.ColumnCount = 2
        Me.tlpRecibos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRecibos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRecibos.Controls.Add(Me.LvRecibosPag, 1, 1)
        Me.tlpRecibos.Controls.Add(Me.LvRecibosPend, 0, 1)
        Me.tlpRecibos.Controls.Add(Me.LblRecibosPendientes, 0, 0)
        Me.tlpRecibos.Controls.Add(Me.LblRecibosPagados, 1, 0)
        Me.tlpRecibos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRecibos.Location = New System.Drawing.Point(3, 3)
        Me.tlpRecibos.Name = "tlpRecibos"
        Me.tlpRecibos.RowCount = 5
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecibos.Size = New System.Drawing.Size(870, 549)
        Me.tlpRecibos.TabIndex = 3
        '
        'LvRecibosPag
        '
        Me.LvRecibosPag.AllowRemove = False
        Me.LvRecibosPag.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRPGGId, Me.ClRPGFactura, Me.ClRPGFecha, Me.ClRPGFechaVto, Me.ClRPGVto, Me.ClRPGImporte, Me.ClRPGPagado, Me.CLRPGPendiente, Me.ClRPGConcepto})
        Me.LvRecibosPag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvRecibosPag.FullRowSelect = True
        Me.LvRecibosPag.HideSelection = False
        Me.LvRecibosPag.Location = New System.Drawing.Point(438, 23)
        Me.LvRecibosPag.MultiSelect = False
        Me.LvRecibosPag.Name = "LvRecibosPag"
        Me.tlpRecibos.SetRowSpan(Me.LvRecibosPag, 3)
        Me.LvRecibosPag.Size = New System.Drawing.Size(429, 502)
        Me.LvRecibosPag.TabIndex = 4
        Me.LvRecibosPag.UseCompatibleStateImageBehavior = False
        Me.LvRecibosPag.View = System.Windows.Forms.View.Details
        Me.LvRecibosPag.VirtualMode = True
        '
        'ClRPGGId
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRPGGId, "Identificador del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRPGGId, "String")
        Me.ClRPGGId.Text = "Recibo"
        '
        'ClRPGFactura
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRPGFactura, "Número de factura al que corresponde el recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRPGFactura, "String")
        Me.ClRPGFactura.Text = "Factura"
        Me.ClRPGFactura.Width = 57
        '
        'ClRPGFecha
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRPGFecha, "Fecha de emisión del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRPGFecha, "DateTime")
        Me.ClRPGFecha.Text = "Fecha"
        '
        'ClRPGFechaVto
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRPGFechaVto, "Fecha de vencimiento del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRPGFechaVto, "DateTime")
        Me.ClRPGFechaVto.Text = "Fecha Vto"
        '
        'ClRPGVto
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRPGVto, "Número de vencimiento del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRPGVto, "Int16")
        Me.ClRPGVto.Text = "Nº Vto"
        Me.ClRPGVto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRPGImporte
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRPGImporte, "Importe del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRPGImporte, "Decimal")
        Me.ClRPGImporte.Text = "Importe "
        Me.ClRPGImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRPGPagado
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRPGPagado, "Importe pagado del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRPGPagado, "Decimal")
        Me.ClRPGPagado.Text = "Pagado"
        Me.ClRPGPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CLRPGPendiente
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.CLRPGPendiente, "Importe pendiente del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.CLRPGPendiente, "Decimal")
        Me.CLRPGPendiente.Text = "Pendiente"
        Me.CLRPGPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRPGConcepto
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRPGConcepto, "Concepto del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRPGConcepto, "String")
        Me.ClRPGConcepto.Text = "Concepto"
        Me.ClRPGConcepto.Width = 100
        '
        'LvRecibosPend
        '
        Me.LvRecibosPend.AllowRemove = False
        Me.LvRecibosPend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClIDRP, Me.CLRPFactura, Me.ClRPFechaE, Me.ClRPFVto, Me.ClRPnVto, Me.CIRPImporte, Me.ClRPPagado, Me.CLRPPendiente, Me.ClRPConcepto1})
        Me.LvRecibosPend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvRecibosPend.FullRowSelect = True
        Me.LvRecibosPend.HideSelection = False
        Me.LvRecibosPend.Location = New System.Drawing.Point(3, 23)
        Me.LvRecibosPend.MultiSelect = False
        Me.LvRecibosPend.Name = "LvRecibosPend"
        Me.tlpRecibos.SetRowSpan(Me.LvRecibosPend, 3)
        Me.LvRecibosPend.Size = New System.Drawing.Size(429, 502)
        Me.LvRecibosPend.TabIndex = 0
        Me.LvRecibosPend.UseCompatibleStateImageBehavior = False
        Me.LvRecibosPend.View = System.Windows.Forms.View.Details
        Me.LvRecibosPend.VirtualMode = True
        '
        'ClIDRP
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClIDRP, "Identificador del Recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClIDRP, "String")
        Me.ClIDRP.Text = "Recibo"
        '
        'CLRPFactura
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.CLRPFactura, "Numero de factura de compra a la que corresponde el recibo")
        Me.LvRecibosPend.SetSortDataType(Me.CLRPFactura, "String")
        Me.CLRPFactura.Text = "Factura"
        Me.CLRPFactura.Width = 57
        '
        'ClRPFechaE
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPFechaE, "Fecha de emisión del Recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPFechaE, "DateTime")
        Me.ClRPFechaE.Text = "Fecha"
        '
        'ClRPFVto
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPFVto, "Fecha de vencimiento del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPFVto, "DateTime")
        Me.ClRPFVto.Text = "Fecha Vto"
        '
        'ClRPnVto
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPnVto, "Número de vencimiento del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPnVto, "Int16")
        Me.ClRPnVto.Text = "Nº Vto"
        Me.ClRPnVto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CIRPImporte
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.CIRPImporte, "Importe del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.CIRPImporte, "Decimal")
        Me.CIRPImporte.Text = "Importe "
        Me.CIRPImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRPPagado
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPPagado, "Importe pagado del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPPagado, "Decimal")
        Me.ClRPPagado.Text = "Pagado"
        Me.ClRPPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CLRPPendiente
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.CLRPPendiente, "Impporte pendiente del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.CLRPPendiente, "Decimal")
        Me.CLRPPendiente.Text = "Pendiente"
        Me.CLRPPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRPConcepto1
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPConcepto1, "Concepto del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPConcepto1, "String")
        Me.ClRPConcepto1.Text = "Concepto"
        Me.ClRPConcepto1.Width = 100
        '
        'LblRecibosPendientes
        '
        Me.LblRecibosPendientes.AutoSize = True
        Me.LblRecibosPendientes.BackColor = System.Drawing.Color.LightGreen
        Me.LblRecibosPendientes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRecibosPendientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecibosPendientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblRecibosPendientes.ForeColor = System.Drawing.Color.Navy
        Me.LblRecibosPendientes.Location = New System.Drawing.Point(3, 0)
        Me.LblRecibosPendientes.Name = "LblRecibosPendientes"
        Me.LblRecibosPendientes.Size = New System.Drawing.Size(429, 20)
        Me.LblRecibosPendientes.TabIndex = 1
        Me.LblRecibosPendientes.Text = "Recibos Pendientes"
        Me.LblRecibosPendientes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRecibosPagados
        '
        Me.LblRecibosPagados.AutoSize = True
        Me.LblRecibosPagados.BackColor = System.Drawing.Color.LightGreen
        Me.LblRecibosPagados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRecibosPagados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecibosPagados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblRecibosPagados.ForeColor = System.Drawing.Color.Navy
        Me.WarningProvider.SetIconAlignment(Me.LblRecibosPagados, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.LblRecibosPagados.Location = New System.Drawing.Point(438, 0)
        Me.LblRecibosPagados.Name = "LblRecibosPagados"
        Me.LblRecibosPagados.Size = New System.Drawing.Size(429, 20)
        Me.LblRecibosPagados.TabIndex = 1
        Me.LblRecibosPagados.Text = "Recibos Pagados"
        Me.LblRecibosPagados.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'ClMovilContacto
        '
        Me.ClMovilContacto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClMovilContacto.ButtonImage = Nothing
        Me.ClMovilContacto.ColumnTitle = "Telf. Móvil"
        Me.ClMovilContacto.DataBaseField = "Movil"
        Me.ClMovilContacto.DataTable = Nothing
        Me.ClMovilContacto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMovilContacto.DefaultCellStyle.Font = Nothing
        Me.ClMovilContacto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMovilContacto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMovilContacto.FillWeight = CType(15, Byte)
        Me.ClMovilContacto.Name = "ClMovilContacto"
        Me.ClMovilContacto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClMovilContacto.RelatedForm = Nothing
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClMovilContacto.SummaryCell = DgvTextBoxCell3
        Me.ClMovilContacto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMovilContacto.SummaryCellStyle.Font = Nothing
        Me.ClMovilContacto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMovilContacto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMovilContacto.ToolTipText = Nothing
        Me.ClMovilContacto.Width = 129
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdTools, Me.LblTitulo, Me.TsbExtracto})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(884, 31)
        Me.SecondaryStrip.TabIndex = 11
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdTools
        '
        Me.CmdTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdTools.Image = CType(resources.GetObject("CmdTools.Image"), System.Drawing.Image)
        Me.CmdTools.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdTools.Name = "CmdTools"
        Me.CmdTools.Size = New System.Drawing.Size(37, 28)
        Me.CmdTools.Text = "Herramientas"
        '
        'LblTitulo
        '
        Me.LblTitulo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(25, 28)
        Me.LblTitulo.Text = "      "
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
        'FrmAcreedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(884, 612)
        Me.Controls.Add(Me.MainTab)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TProveedores
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmAcreedores"
        Me.Text = "Acreedores"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTab, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayOutGenereal.ResumeLayout(False)
        Me.LayOutGenereal.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row05.ResumeLayout(False)
        Me.Row05.PerformLayout()
        Me.Row07.ResumeLayout(False)
        Me.Row07.PerformLayout()
        CType(Me.DgvContactos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTab.ResumeLayout(False)
        Me.TbGeneral.ResumeLayout(False)
        Me.TbpOtrosYCondiciones.ResumeLayout(False)
        Me.OtrosDatosLayout.ResumeLayout(False)
        Me.OtrosDatosLayout.PerformLayout()
        Me.Row11.ResumeLayout(False)
        Me.Row11.PerformLayout()
        Me.Row12.ResumeLayout(False)
        Me.Row12.PerformLayout()
        Me.Row13.ResumeLayout(False)
        Me.Row13.PerformLayout()
        Me.Row14.ResumeLayout(False)
        Me.Row14.PerformLayout()
        Me.Row16.ResumeLayout(False)
        Me.Row16.PerformLayout()
        Me.Row17.ResumeLayout(False)
        Me.Row17.PerformLayout()
        CType(Me.DgvVacaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvHorarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpObservaciones.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpRecibos.ResumeLayout(False)
        Me.tlpRecibos.ResumeLayout(False)
        Me.tlpRecibos.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
