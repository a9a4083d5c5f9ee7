Imports Pribeza.WinForms

Namespace Maestros.Clientes
Partial Public Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))
        Me.LstDiagramaVentas.Location = New System.Drawing.Point(3, 343)
        Me.LstDiagramaVentas.MultiSelect = False
        Me.LstDiagramaVentas.Name = "LstDiagramaVentas"
        Me.LstDiagramaVentas.Size = New System.Drawing.Size(531, 211)
        Me.LstDiagramaVentas.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstDiagramaVentas.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.LstDiagramaVentas, resources.GetString("LstDiagramaVentas.ToolTip"))
        Me.LstDiagramaVentas.UseCompatibleStateImageBehavior = False
        Me.LstDiagramaVentas.View = System.Windows.Forms.View.Details
        Me.LstDiagramaVentas.VirtualMode = True
        Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvFiltro, "Código del registro por el que se filtra el histórico por año y més")
        Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvFiltro, "String")
        Me.ClDgvFiltro.Text = "Filtro"
        Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvNombre, "Descripción del registro")
        Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvNombre, "String")
        Me.ClDgvNombre.Text = "Descripción"
        Me.ClDgvNombre.Width = 210
        Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvCantidad, "Unidades totales vendidas, en la unidad de medida base del artículo, ")
        Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvCantidad, "Decimal")
        Me.ClDgvCantidad.Text = "Cantidad"
        Me.ClDgvCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDgvCantidad.Width = 75
        Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvPrcTotal, "Indica el porcentaje que representa el registro sobre el total de las ventas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por ejemplo, un 20 indicaría que el registro representa " &
                "un 20% sobre el total de las ventas al cliente.")
        Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvPrcTotal, "Decimal")
        Me.ClDgvPrcTotal.Text = "%Total"
        Me.ClDgvPrcTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstDiagramaVentas.SetHeaderToolTip(Me.ClDgvTotal, "Importe total de las ventas realizadas al cliente")
        Me.LstDiagramaVentas.SetSortDataType(Me.ClDgvTotal, "Decimal")
        Me.ClDgvTotal.Text = "Total Venta"
        Me.ClDgvTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDgvTotal.Width = 86
        Me.LstVentasAnuales.AllowRemove = False
        Me.LstVentasAnuales.AllowSort = False
        Me.LstVentasAnuales.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDvaMes, Me.ClDvaUnidades, Me.ClDvaImporte, Me.ClDvaBeneficio, Me.ClDvaMargen, Me.ClDvaDesviación})
        Me.LstVentasAnuales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstVentasAnuales.FullRowSelect = True
        Me.LstVentasAnuales.HideSelection = False
        Me.LstVentasAnuales.Location = New System.Drawing.Point(540, 3)
        Me.LstVentasAnuales.MultiSelect = False
        Me.LstVentasAnuales.Name = "LstVentasAnuales"
        Me.LoDiagramaArticulos.SetRowSpan(Me.LstVentasAnuales, 2)
        Me.LstVentasAnuales.Size = New System.Drawing.Size(422, 551)
        Me.LstVentasAnuales.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstVentasAnuales.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.LstVentasAnuales, "Detalle de las ventas al cliente para el registro seleccionado en la lista de la " &
                "izquierda." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los datos se agregan por año y mes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La gráfica de la izquie" &
                "rda se alimenta con el contenido de esta lista.")
        Me.LstVentasAnuales.UseCompatibleStateImageBehavior = False
        Me.LstVentasAnuales.View = System.Windows.Forms.View.Details
        Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaMes, "Nombre del mes")
        Me.LstVentasAnuales.SetSortDataType(Me.ClDvaMes, "String")
        Me.ClDvaMes.Text = "Mes"
        Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaUnidades, "Unidades vedidas para cada mes y ejercicio")
        Me.LstVentasAnuales.SetSortDataType(Me.ClDvaUnidades, "String")
        Me.ClDvaUnidades.Text = "Unidades"
        Me.ClDvaUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaImporte, "Importe de las ventas para cada mes y ejercicio")
        Me.LstVentasAnuales.SetSortDataType(Me.ClDvaImporte, "String")
        Me.ClDvaImporte.Text = "Importe"
        Me.ClDvaImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvaImporte.Width = 147
        Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaBeneficio, resources.GetString("ClDvaBeneficio.HeaderToolTip"))
        Me.LstVentasAnuales.SetSortDataType(Me.ClDvaBeneficio, "String")
        Me.ClDvaBeneficio.Text = "Beneficio"
        Me.ClDvaBeneficio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvaBeneficio.Width = 75
        Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaMargen, "Indica el porcentaje que representa el beneficio aplicado al importe de venta.")
        Me.LstVentasAnuales.SetSortDataType(Me.ClDvaMargen, "String")
        Me.ClDvaMargen.Text = "%Margen"
        Me.ClDvaMargen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstVentasAnuales.SetHeaderToolTip(Me.ClDvaDesviación, "Indica el porcentaje de desviación de la venta con respecto al mismo período de" &
                "l ejercicio anterior." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Un valor positivo implica mayor venta, y un valor nega" &
                "tivo implica menor venta.")
        Me.LstVentasAnuales.SetSortDataType(Me.ClDvaDesviación, "String")
        Me.ClDvaDesviación.Text = "%Desviación"
        Me.TDelegaciones.MaxIdLenght = CType(4, Byte)
        Me.TDelegaciones.QuickMaxRegisters = CType(30, Short)
        Me.TDelegaciones.TableName = "Delegaciones"
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        Me.TxtControlFact.AutoFill = True
        Me.TxtControlFact.BackColor = System.Drawing.Color.Empty
        Me.TxtControlFact.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtControlFact.DataBaseField = "Grupo"
        Me.TxtControlFact.DataBaseValue = ""
        Me.TxtControlFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtControlFact.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtControlFact.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtControlFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtControlFact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtControlFact.Location = New System.Drawing.Point(3, 21)
        Me.TxtControlFact.MaxLength = 3
        Me.TxtControlFact.Name = "TxtControlFact"
        Me.TxtControlFact.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtControlFact.RelatedForm = Nothing
        Me.TxtControlFact.RelatedTable = Me.TGruposFact
        Me.TxtControlFact.Size = New System.Drawing.Size(104, 20)
        Me.TxtControlFact.TabIndex = 13
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdTools, Me.LblTitulo, Me.TsVerExtracto})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 25)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(979, 25)
        Me.SecondaryStrip.TabIndex = 10
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 25)
        Me.CmdTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCambioVendedor, Me.CmdNuevoPresupuesto})
        Me.CmdTools.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tools
        Me.CmdTools.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdTools.Name = "CmdTools"
        Me.CmdTools.Size = New System.Drawing.Size(37, 22)
        Me.CmdTools.Text = "Herramientas"
        Me.MnuCambioVendedor.Form = Nothing
        Me.MnuCambioVendedor.Name = "MnuCambioVendedor"
        Me.MnuCambioVendedor.Report = Nothing
        Me.MnuCambioVendedor.Size = New System.Drawing.Size(177, 22)
        Me.MnuCambioVendedor.Text = "Cambio Vendedor"
        Me.MnuCambioVendedor.ToolTipText = "Cambia el Vendedor de los Clientes/Delegaciones (Solo las fichas, lo movimientos " &
    "de venta NO)"
        Me.CmdNuevoPresupuesto.Name = "CmdNuevoPresupuesto"
        Me.CmdNuevoPresupuesto.Size = New System.Drawing.Size(177, 22)
        Me.CmdNuevoPresupuesto.Text = "Nuevo Presupuesto"
        Me.LblTitulo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(25, 22)
        Me.LblTitulo.Text = "      "
        Me.TsVerExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsVerExtracto.Image = Global.FENLEREN.Windows.My.Resources.Resources.Extracto
        Me.TsVerExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVerExtracto.Name = "TsVerExtracto"
        Me.TsVerExtracto.Size = New System.Drawing.Size(28, 22)
        Me.TsVerExtracto.Text = "Ver Extracto"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(979, 620)
        Me.Controls.Add(Me.MainTab)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TClientes
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmClientes"
        Me.Text = "Clientes"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTab, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayOutGenereal.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout
        Me.Row05.ResumeLayout(False)
        Me.Row05.PerformLayout
        Me.Row06.ResumeLayout(False)
        Me.Row06.PerformLayout
        Me.TsbDelegaciones.ResumeLayout(False)
        Me.TsbDelegaciones.PerformLayout
        Me.CtxDelegaciones.ResumeLayout(False)
        Me.Row07.ResumeLayout(False)
        Me.Row07.PerformLayout
        CType(Me.DGVContactos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbCheckOptions.ResumeLayout(False)
        Me.GbCheckOptions.PerformLayout
        Me.Row08.ResumeLayout(False)
        Me.Row08.PerformLayout
        Me.Row12.ResumeLayout(False)
        Me.Row12.PerformLayout
        Me.Row13.ResumeLayout(False)
        Me.Row13.PerformLayout
        Me.Row11.ResumeLayout(False)
        Me.Row11.PerformLayout
        Me.MainTab.ResumeLayout(False)
        Me.TbpGeneral.ResumeLayout(False)
        Me.TbpCondiciones.ResumeLayout(False)
        Me.LayOutCondiciones.ResumeLayout(False)
        Me.LayOutCondiciones.PerformLayout
        Me.Row14.ResumeLayout(False)
        Me.Row14.PerformLayout
        CType(Me.DgvRappels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCuentaBancaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDtosCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CtxCopiarCondiciones.ResumeLayout(False)
        CType(Me.DgvPreciosCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbgOtrosDatos.ResumeLayout(False)
        Me.OtrosDatosLayout.ResumeLayout(False)
        Me.OtrosDatosLayout.PerformLayout
        Me.Row21.ResumeLayout(False)
        Me.Row21.PerformLayout
        Me.Row23.ResumeLayout(False)
        Me.Row23.PerformLayout
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout
        Me.Row22.ResumeLayout(False)
        Me.Row22.PerformLayout
        Me.Row24.ResumeLayout(False)
        Me.Row24.PerformLayout
        Me.Row25.ResumeLayout(False)
        Me.Row25.PerformLayout
        CType(Me.DgvVacaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvHorarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpObservaciones.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DcClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbgPresuPed.ResumeLayout(False)
        Me.PresuPedLayOut.ResumeLayout(False)
        Me.PresuPedLayOut.PerformLayout
        Me.TbpAlbFact.ResumeLayout(False)
        Me.AlbFactLayOut.ResumeLayout(False)
        Me.AlbFactLayOut.PerformLayout
        Me.TbpReservas.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout
        Me.TbpRecibosEntregas.ResumeLayout(False)
        Me.tlpRecibos.ResumeLayout(False)
        Me.tlpRecibos.PerformLayout
        Me.TbHistVentas.ResumeLayout(False)
        Me.LoHistVentas.ResumeLayout(False)
        Me.LoHistVentas.PerformLayout
        Me.TbDiagrama.ResumeLayout(False)
        Me.LoDiagramaArticulos.ResumeLayout(False)
        If ConGrafico Then CType(Me.MainChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout
        Me.ResumeLayout(False)
        Me.PerformLayout

    End Sub
End Class
End Namespace
