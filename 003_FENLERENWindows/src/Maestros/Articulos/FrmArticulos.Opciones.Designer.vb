Imports Pribeza
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Windows.Components
Namespace Maestros.Articulos
Partial Public Class FrmArticulos
    Inherits BaseWindow

    Private Sub InitializeComponentPart4()
        Dim res As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArticulos))
        Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem3 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem4 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem5 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem6 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem7 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.Size = New System.Drawing.Size(1094, 140)
        Me.Row05.TabIndex = 5
        '
        'LblOpciones
        '
        Me.LblOpciones.AutoSize = True
        Me.LblOpciones.BackColor = System.Drawing.Color.LightGreen
        Me.LblOpciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblOpciones.ForeColor = System.Drawing.Color.Navy
        Me.LblOpciones.Location = New System.Drawing.Point(477, 0)
        Me.LblOpciones.Name = "LblOpciones"
        Me.LblOpciones.Size = New System.Drawing.Size(354, 18)
        Me.LblOpciones.TabIndex = 2
        Me.LblOpciones.Text = "Opciones"
        Me.LblOpciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RbgLote
        '
        Me.RbgLote.DataBaseField = "Partida"
        Me.RbgLote.Dock = System.Windows.Forms.DockStyle.Fill
        RadioBoxGroupItem1.Enabled = True
        RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Text = "Sin Lote / Serie"
        RadioBoxGroupItem2.Enabled = True
        RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem2.Text = "Solo Lote"
        RadioBoxGroupItem3.Enabled = True
        RadioBoxGroupItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem3.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem3.Text = "Lote y Fecha Cad."
        RadioBoxGroupItem4.Enabled = True
        RadioBoxGroupItem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem4.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem4.Text = "Número de Serie"
        Me.RbgLote.Items.Add(RadioBoxGroupItem1)
        Me.RbgLote.Items.Add(RadioBoxGroupItem2)
        Me.RbgLote.Items.Add(RadioBoxGroupItem3)
        Me.RbgLote.Items.Add(RadioBoxGroupItem4)
        Me.RbgLote.Location = New System.Drawing.Point(837, 3)
        Me.RbgLote.Name = "RbgLote"
        Me.Row05.SetRowSpan(Me.RbgLote, 2)
        Me.RbgLote.SelectedIndex = -1
        Me.RbgLote.Size = New System.Drawing.Size(134, 134)
        Me.RbgLote.TabIndex = 4
        Me.RbgLote.TabStop = False
        Me.RbgLote.Text = "Tipo de Lote / Serie"
        Me.MainToolTip.SetToolTip(Me.RbgLote, res.GetString("RbgLote.ToolTip"))
        '
        'RbgObsoleto
        '
        Me.RbgObsoleto.DataBaseField = "Obsoleto"
        Me.RbgObsoleto.Dock = System.Windows.Forms.DockStyle.Fill
        RadioBoxGroupItem5.Enabled = True
        RadioBoxGroupItem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem5.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem5.Text = "NO"
        RadioBoxGroupItem6.Enabled = True
        RadioBoxGroupItem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem6.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem6.Text = "Descatalogado"
        RadioBoxGroupItem7.Enabled = True
        RadioBoxGroupItem7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem7.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem7.Text = "Obsoleto"
        Me.RbgObsoleto.Items.Add(RadioBoxGroupItem5)
        Me.RbgObsoleto.Items.Add(RadioBoxGroupItem6)
        Me.RbgObsoleto.Items.Add(RadioBoxGroupItem7)
        Me.RbgObsoleto.Location = New System.Drawing.Point(977, 3)
        Me.RbgObsoleto.Name = "RbgObsoleto"
        Me.Row05.SetRowSpan(Me.RbgObsoleto, 2)
        Me.RbgObsoleto.SelectedIndex = -1
        Me.RbgObsoleto.Size = New System.Drawing.Size(114, 134)
        Me.RbgObsoleto.TabIndex = 5
        Me.RbgObsoleto.TabStop = False
        Me.RbgObsoleto.Text = "Bloqueo Artículo"
        Me.MainToolTip.SetToolTip(Me.RbgObsoleto, res.GetString("RbgObsoleto.ToolTip"))
        '
        'LblAtributos
        '
        Me.LblAtributos.AutoSize = True
        Me.LblAtributos.BackColor = System.Drawing.Color.LightGreen
        Me.LblAtributos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAtributos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAtributos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblAtributos.ForeColor = System.Drawing.Color.Navy
        Me.LblAtributos.Location = New System.Drawing.Point(3, 0)
        Me.LblAtributos.Name = "LblAtributos"
        Me.LblAtributos.Size = New System.Drawing.Size(468, 18)
        Me.LblAtributos.TabIndex = 0
        Me.LblAtributos.Text = "Atributos del artículo"
        Me.LblAtributos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvAtributos
        '
        Me.DgvAtributos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvAtributos.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvAtributos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvAtributos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvAtributos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvAtributos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvAtributos.Columns.Add(Me.ClAtributo)
        Me.DgvAtributos.Columns.Add(Me.ClNombreAtributo)
        Me.DgvAtributos.Columns.Add(Me.ClValorAtributo)
        Me.DgvAtributos.DataTable = Me.TDetalleAtributos
        Me.DgvAtributos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvAtributos.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvAtributos.DefaultCellStyle.Font = Nothing
        Me.DgvAtributos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvAtributos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvAtributos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAtributos.EditorValue = Nothing
        Me.DgvAtributos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvAtributos.Location = New System.Drawing.Point(3, 21)
        Me.DgvAtributos.MarkFormAsModified = True
        Me.DgvAtributos.Name = "DgvAtributos"
        Me.DgvAtributos.ReadOnly = False
        Me.DgvAtributos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvAtributos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvAtributos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvAtributos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvAtributos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvAtributos.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvAtributos.RowsEditingCellStyle.Font = Nothing
        Me.DgvAtributos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvAtributos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvAtributos.Size = New System.Drawing.Size(468, 116)
        Me.DgvAtributos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvAtributos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvAtributos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvAtributos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvAtributos.TabIndex = 1

        Me.ClAtributo.AutoFill = True
        Me.ClAtributo.ButtonImage = My.Resources.Resources.Magnify
        Me.ClAtributo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClAtributo.ColumnTitle = "Atributo"
        Me.ClAtributo.DataBaseField = "Atributo"
        Me.ClAtributo.DataTable = Me.TAtributos
        Me.ClAtributo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAtributo.DefaultCellStyle.Font = Nothing
        Me.ClAtributo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAtributo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAtributo.FillWeight = CType(100, Byte)
        Me.ClAtributo.IsRequired = True
        Me.ClAtributo.MaxLenght = 4
        Me.ClAtributo.Name = "ClAtributo"
        Me.ClAtributo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClNombreAtributo
        Me.ClAtributo.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClAtributo.RelatedForm = GetType(FrmAtributos)
        Me.ClAtributo.ShowButton = True
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.ClAtributo.SummaryCell = DgvTextBoxCell1
        Me.ClAtributo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAtributo.SummaryCellStyle.Font = Nothing
        Me.ClAtributo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAtributo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAtributo.ToolTipText = "Código del atributo de artículo"
        Me.TAtributos.MaxIdLenght = CType(4, Byte)
        Me.TAtributos.QuickMaxRegisters = CType(30, Short)
        Me.TAtributos.TableName = "Atributos"
        Me.ClValorAtributo.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClValorAtributo.ButtonImage = Nothing
        Me.ClValorAtributo.ColumnTitle = "Valor del Atributo"
        Me.ClValorAtributo.DataBaseField = "Valor"
        Me.ClValorAtributo.DataTable = Nothing
        Me.ClValorAtributo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClValorAtributo.DefaultCellStyle.Font = Nothing
        Me.ClValorAtributo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClValorAtributo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClValorAtributo.FillWeight = CType(100, Byte)
        Me.ClValorAtributo.MaxLenght = 100
        Me.ClValorAtributo.Name = "ClValorAtributo"
        Me.ClValorAtributo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClValorAtributo.RelatedForm = Nothing
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClValorAtributo.SummaryCell = DgvTextBoxCell2
        Me.ClValorAtributo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClValorAtributo.SummaryCellStyle.Font = Nothing
        Me.ClValorAtributo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClValorAtributo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClValorAtributo.ToolTipText = "Valor del artributo seleccionado"
        Me.ClValorAtributo.Width = 183
        Me.TDetalleAtributos.MaxIdLenght = CType(10, Byte)
        Me.TDetalleAtributos.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleAtributos.TableName = "ArticulosAtributos"
        '
        'FlowLayoutPanelOpciones
        '
        Me.FlowLayoutPanelOpciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkNoStock)
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkAvisos)
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkBloqueoPreventa)
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkBloqueoAutoventa)
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkUsaDescripcionExtendida)
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkTextoVariable)
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkNoRecargo)
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkPorte)
        Me.FlowLayoutPanelOpciones.Controls.Add(Me.ChkNoLabel)
        Me.FlowLayoutPanelOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelOpciones.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelOpciones.Location = New System.Drawing.Point(477, 21)
        Me.FlowLayoutPanelOpciones.Name = "FlowLayoutPanelOpciones"
        Me.FlowLayoutPanelOpciones.Size = New System.Drawing.Size(354, 116)
        Me.FlowLayoutPanelOpciones.TabIndex = 3
        '
        'ChkNoStock
        '
        Me.ChkNoStock.DataBaseField = "NoControlStock"
        Me.ChkNoStock.DataBaseValue = CType(False, Object)
        Me.ChkNoStock.Location = New System.Drawing.Point(3, 3)
        Me.ChkNoStock.Name = "ChkNoStock"
        Me.ChkNoStock.Size = New System.Drawing.Size(169, 16)
        Me.ChkNoStock.TabIndex = 0
        Me.ChkNoStock.TabStop = False
        Me.ChkNoStock.Text = "No controlar existencia"
        Me.MainToolTip.SetToolTip(Me.ChkNoStock, "Si se marca esta casilla el Artículo No controlará las Existencias en Almacén")
        Me.ChkNoStock.UseVisualStyleBackColor = True
        '
        'ChkAvisos
        '
        Me.ChkAvisos.DataBaseField = "AvisoRotStock"
        Me.ChkAvisos.DataBaseValue = CType(False, Object)
        Me.ChkAvisos.Location = New System.Drawing.Point(3, 25)
        Me.ChkAvisos.Name = "ChkAvisos"
        Me.ChkAvisos.Size = New System.Drawing.Size(169, 16)
        Me.ChkAvisos.TabIndex = 1
        Me.ChkAvisos.TabStop = False
        Me.ChkAvisos.Text = "Avisar al romper la existencia"
        Me.MainToolTip.SetToolTip(Me.ChkAvisos, "Si se activa esta casilla la Aplicación informará al usuario cuando un movimiento " & _
                "de Almacén provoque que la Existencia desborde los límites establecidos por Almacén.")
        Me.ChkAvisos.UseVisualStyleBackColor = True
        '
        'ChkBloqueoPreventa
        '
        Me.ChkBloqueoPreventa.DataBaseField = "BloqueoPreventa"
        Me.ChkBloqueoPreventa.DataBaseValue = CType(False, Object)
        Me.ChkBloqueoPreventa.Location = New System.Drawing.Point(3, 47)
        Me.ChkBloqueoPreventa.Name = "ChkBloqueoPreventa"
        Me.ChkBloqueoPreventa.Size = New System.Drawing.Size(169, 16)
        Me.ChkBloqueoPreventa.TabIndex = 2
        Me.ChkBloqueoPreventa.TabStop = False
        Me.ChkBloqueoPreventa.Text = "Bloquear en Preventa"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoPreventa, "Si se activa esta casilla no se permitirá la preventa de este artículo")
        Me.ChkBloqueoPreventa.UseVisualStyleBackColor = True
        '
        'ChkBloqueoAutoventa
        '
        Me.ChkBloqueoAutoventa.DataBaseField = "BloqueoAutoVenta"
        Me.ChkBloqueoAutoventa.DataBaseValue = CType(False, Object)
        Me.ChkBloqueoAutoventa.Location = New System.Drawing.Point(3, 69)
        Me.ChkBloqueoAutoventa.Name = "ChkBloqueoAutoventa"
        Me.ChkBloqueoAutoventa.Size = New System.Drawing.Size(169, 16)
        Me.ChkBloqueoAutoventa.TabIndex = 3
        Me.ChkBloqueoAutoventa.TabStop = False
        Me.ChkBloqueoAutoventa.Text = "Bloquear en Autoventa"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoAutoventa, "Si se activa esta casilla no se permitirá la autoventa de este artículo")
        Me.ChkBloqueoAutoventa.UseVisualStyleBackColor = True
        '
        'ChkUsaDescripcionExtendida
        '
        Me.ChkUsaDescripcionExtendida.DataBaseField = "UsarDescripcionExtendida"
        Me.ChkUsaDescripcionExtendida.DataBaseValue = CType(False, Object)
        Me.ChkUsaDescripcionExtendida.Location = New System.Drawing.Point(3, 91)
        Me.ChkUsaDescripcionExtendida.Name = "ChkUsaDescripcionExtendida"
        Me.ChkUsaDescripcionExtendida.Size = New System.Drawing.Size(169, 16)
        Me.ChkUsaDescripcionExtendida.TabIndex = 4
        Me.ChkUsaDescripcionExtendida.TabStop = False
        Me.ChkUsaDescripcionExtendida.Text = "Imprimir descripción extendida"
        Me.MainToolTip.SetToolTip(Me.ChkUsaDescripcionExtendida, "Si se marca esta opción, se utilizará como descripción del artículo la casilla de" & _
                "scripción extendida")
        Me.ChkUsaDescripcionExtendida.UseVisualStyleBackColor = True
        '
        'ChkTextoVariable
        '
        Me.ChkTextoVariable.DataBaseField = "VarTexto"
        Me.ChkTextoVariable.DataBaseValue = CType(False, Object)
        Me.ChkTextoVariable.Location = New System.Drawing.Point(178, 3)
        Me.ChkTextoVariable.Name = "ChkTextoVariable"
        Me.ChkTextoVariable.Size = New System.Drawing.Size(132, 16)
        Me.ChkTextoVariable.TabIndex = 5
        Me.ChkTextoVariable.TabStop = False
        Me.ChkTextoVariable.Text = "Mostrar editor de texto"
        Me.MainToolTip.SetToolTip(Me.ChkTextoVariable, "Si marca esta casilla, al usar este Artículo en los Movimientos de Almacén, se mo" & _
                "strará un diálogo para editar el texto del Artículo.")
        Me.ChkTextoVariable.UseVisualStyleBackColor = True
        '
        'ChkNoRecargo
        '
        Me.ChkNoRecargo.DataBaseField = "NoREQ"
        Me.ChkNoRecargo.DataBaseValue = CType(False, Object)
        Me.ChkNoRecargo.Location = New System.Drawing.Point(178, 25)
        Me.ChkNoRecargo.Name = "ChkNoRecargo"
        Me.ChkNoRecargo.Size = New System.Drawing.Size(132, 16)
        Me.ChkNoRecargo.TabIndex = 8
        Me.ChkNoRecargo.TabStop = False
        Me.ChkNoRecargo.Text = "No sujeto a Recargo"
        Me.MainToolTip.SetToolTip(Me.ChkNoRecargo, "Indica que el Recargo de Equivalencia no es aplicable al Artículo.")
        Me.ChkNoRecargo.UseVisualStyleBackColor = True
        '
        'ChkPorte
        '
        Me.ChkPorte.DataBaseField = "Porte"
        Me.ChkPorte.DataBaseValue = CType(False, Object)
        Me.ChkPorte.Location = New System.Drawing.Point(178, 47)
        Me.ChkPorte.Name = "ChkPorte"
        Me.ChkPorte.Size = New System.Drawing.Size(132, 16)
        Me.ChkPorte.TabIndex = 7
        Me.ChkPorte.TabStop = False
        Me.ChkPorte.Text = "Artículo de porte"
        Me.MainToolTip.SetToolTip(Me.ChkPorte, res.GetString("ChkPorte.ToolTip"))
        Me.ChkPorte.UseVisualStyleBackColor = True
        '
        'ChkNoLabel
        '
        Me.ChkNoLabel.DataBaseField = "NoPrintLabel"
        Me.ChkNoLabel.DataBaseValue = CType(False, Object)
        Me.ChkNoLabel.Location = New System.Drawing.Point(178, 69)
        Me.ChkNoLabel.Name = "ChkNoLabel"
        Me.ChkNoLabel.Size = New System.Drawing.Size(132, 16)
        Me.ChkNoLabel.TabIndex = 6
        Me.ChkNoLabel.TabStop = False
        Me.ChkNoLabel.Text = "No imprime etiquetas"
        Me.MainToolTip.SetToolTip(Me.ChkNoLabel, "Si marca esta casilla este Artículo será ignorado en los Procesos de Impresión de" & _
                " Etiquetas de Artículo.")
        Me.ChkNoLabel.UseVisualStyleBackColor = True
        '
        'Row06
        '
        Me.Row06.ColumnCount = 3
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row06.Controls.Add(Me.DgvUdMedida, 0, 1)
        Me.Row06.Controls.Add(Me.DgvCodBarras, 1, 1)
        Me.Row06.Controls.Add(Me.DgvImpEsp, 2, 1)
        Me.Row06.Controls.Add(Me.LblUdMedida, 0, 0)
        Me.Row06.Controls.Add(Me.LblCodBarras, 1, 0)
        Me.Row06.Controls.Add(Me.LblImpEsp, 2, 0)
        Me.Row06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row06.Location = New System.Drawing.Point(3, 368)
        Me.Row06.Name = "Row06"
        Me.Row06.RowCount = 2
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row06.Size = New System.Drawing.Size(1088, 100)
        Me.Row06.TabIndex = 6
        '
        'DgvUdMedida
        '
        Me.DgvUdMedida.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvUdMedida.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvUdMedida.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvUdMedida.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvUdMedida.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvUdMedida.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvUdMedida.Columns.Add(Me.ClUdMedida)
        Me.DgvUdMedida.Columns.Add(Me.ClFactorConversion)
        Me.DgvUdMedida.DataTable = Me.TUdMedida
        Me.DgvUdMedida.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvUdMedida.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvUdMedida.DefaultCellStyle.Font = Nothing
        Me.DgvUdMedida.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvUdMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvUdMedida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvUdMedida.EditorValue = Nothing
        Me.DgvUdMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvUdMedida.Location = New System.Drawing.Point(3, 21)
        Me.DgvUdMedida.MarkFormAsModified = True
        Me.DgvUdMedida.Name = "DgvUdMedida"
        Me.DgvUdMedida.ReadOnly = False
        Me.DgvUdMedida.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvUdMedida.RowsDefaultCellStyle.Font = Nothing
        Me.DgvUdMedida.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvUdMedida.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvUdMedida.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvUdMedida.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvUdMedida.RowsEditingCellStyle.Font = Nothing
        Me.DgvUdMedida.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvUdMedida.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvUdMedida.Size = New System.Drawing.Size(356, 76)
        Me.DgvUdMedida.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvUdMedida.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvUdMedida.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvUdMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvUdMedida.TabIndex = 1

        Me.ClUdMedida.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClUdMedida.ButtonImage = Nothing
        Me.ClUdMedida.CanDelete = False
        Me.ClUdMedida.ColumnTitle = "Unidad de Medida"
        Me.ClUdMedida.ContentType = CType(2, Pribeza.WinForms.DbContentType)
        Me.ClUdMedida.DataBaseField = "UdMedida"
        Me.ClUdMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DefaultCellStyle.Font = Nothing
        Me.ClUdMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUdMedida.FillWeight = CType(100, Byte)
        Me.ClUdMedida.IsRequired = True
        Me.ClUdMedida.Name = "ClUdMedida"
        DgvComboBoxCell1.DataValue = ""
        DgvComboBoxCell1.ShowButton = False
        Me.ClUdMedida.SummaryCell = DgvComboBoxCell1
        Me.ClUdMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.SummaryCellStyle.Font = Nothing
        Me.ClUdMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.ToolTipText = "Indica la unidad de medida alternativa para este artículo"
        Me.ClUdMedida.Width = 234
        Me.ClFactorConversion.ButtonImage = Nothing
        Me.ClFactorConversion.ColumnTitle = "Factor Conversión"
        Me.ClFactorConversion.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClFactorConversion.DataBaseField = "Factor"
        Me.ClFactorConversion.Decimals = CType(5, Byte)
        Me.ClFactorConversion.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClFactorConversion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactorConversion.DefaultCellStyle.Font = Nothing
        Me.ClFactorConversion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactorConversion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactorConversion.FillWeight = CType(100, Byte)
        Me.ClFactorConversion.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClFactorConversion.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClFactorConversion.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFactorConversion.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFactorConversion.Name = "ClFactorConversion"
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClFactorConversion.SummaryCell = DgvNumericCell1
        Me.ClFactorConversion.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClFactorConversion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactorConversion.SummaryCellStyle.Font = Nothing
        Me.ClFactorConversion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactorConversion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactorConversion.ToolTipText = res.GetString("ClFactorConversion.ToolTipText")
        Me.ClFactorConversion.Width = 120
        Me.TUdMedida.MaxIdLenght = CType(8, Byte)
        Me.TUdMedida.QuickMaxRegisters = CType(30, Short)
        Me.TUdMedida.TableName = "ArticulosUdMedida"
        '
        'DgvCodBarras
        '
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCodBarras.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvCodBarras.Columns.Add(Me.ClCodBarras)
        Me.DgvCodBarras.Columns.Add(Me.ClCodBarrasUdMedida)
        Me.DgvCodBarras.Columns.Add(Me.ClCodBarrasUds)
        Me.DgvCodBarras.DataTable = Me.TCodBarras
        Me.DgvCodBarras.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCodBarras.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvCodBarras.DefaultCellStyle.Font = Nothing
        Me.DgvCodBarras.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCodBarras.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCodBarras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvCodBarras.EditorValue = Nothing
        Me.DgvCodBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvCodBarras.Location = New System.Drawing.Point(365, 21)
        Me.DgvCodBarras.MarkFormAsModified = True
        Me.DgvCodBarras.Name = "DgvCodBarras"
        Me.DgvCodBarras.ReadOnly = False
        Me.DgvCodBarras.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvCodBarras.RowsDefaultCellStyle.Font = Nothing
        Me.DgvCodBarras.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvCodBarras.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvCodBarras.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCodBarras.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvCodBarras.RowsEditingCellStyle.Font = Nothing
        Me.DgvCodBarras.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCodBarras.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCodBarras.Size = New System.Drawing.Size(356, 76)
        Me.DgvCodBarras.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvCodBarras.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvCodBarras.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvCodBarras.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvCodBarras.TabIndex = 3
        Me.ClCodBarras.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClCodBarras.ButtonImage = My.Resources.Resources.wizard
        Me.ClCodBarras.ColumnTitle = "Código de Barras"
        Me.ClCodBarras.DataBaseField = "CodBarras"
        Me.ClCodBarras.DataTable = Nothing
        Me.ClCodBarras.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.DefaultCellStyle.Font = Nothing
        Me.ClCodBarras.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarras.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.FillWeight = CType(100, Byte)
        Me.ClCodBarras.IsRequired = True
        Me.ClCodBarras.MaxLenght = 40
        Me.ClCodBarras.Name = "ClCodBarras"
        Me.ClCodBarras.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCodBarras.RelatedForm = Nothing
        Me.ClCodBarras.ShowButton = True
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClCodBarras.SummaryCell = DgvTextBoxCell3
        Me.ClCodBarras.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.SummaryCellStyle.Font = Nothing
        Me.ClCodBarras.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarras.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.ToolTipText = "Código de barras o referencia del fabricante." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Debe ser un valor único." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(El botón se utiliza para calcular el dígito de control " & _
            "una vez insertado el código de barras de 12 dígitos.)"
        Me.ClCodBarras.Width = 127
        Me.ClCodBarrasUdMedida.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClCodBarrasUdMedida.ButtonImage = Nothing
        Me.ClCodBarrasUdMedida.CanDelete = False
        Me.ClCodBarrasUdMedida.ColumnTitle = "Ud. de Medida"
        Me.ClCodBarrasUdMedida.ContentType = CType(2, Pribeza.WinForms.DbContentType)
        Me.ClCodBarrasUdMedida.DataBaseField = "UdMedida"
        Me.ClCodBarrasUdMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.DefaultCellStyle.Font = Nothing
        Me.ClCodBarrasUdMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClCodBarrasUdMedida.FillWeight = CType(100, Byte)
        Me.ClCodBarrasUdMedida.IsRequired = True
        Me.ClCodBarrasUdMedida.Name = "ClCodBarrasUdMedida"
        DgvComboBoxCell2.DataValue = ""
        DgvComboBoxCell2.ShowButton = False
        Me.ClCodBarrasUdMedida.SummaryCell = DgvComboBoxCell2
        Me.ClCodBarrasUdMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.SummaryCellStyle.Font = Nothing
        Me.ClCodBarrasUdMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.ToolTipText = "Unidad de medida que se seleccionará al realizar un documento con este código de" & _
            " barras"
        Me.ClCodBarrasUdMedida.Width = 127
        Me.ClCodBarrasUds.ButtonImage = Nothing
        Me.ClCodBarrasUds.ColumnTitle = "Unidades"
        Me.ClCodBarrasUds.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCodBarrasUds.DataBaseField = "Unidades"
        Me.ClCodBarrasUds.Decimals = CType(0, Byte)
        Me.ClCodBarrasUds.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClCodBarrasUds.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.DefaultCellStyle.Font = Nothing
        Me.ClCodBarrasUds.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.FillWeight = CType(100, Byte)
        Me.ClCodBarrasUds.MaxRangeValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.ClCodBarrasUds.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.ClCodBarrasUds.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCodBarrasUds.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCodBarrasUds.Name = "ClCodBarrasUds"
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClCodBarrasUds.SummaryCell = DgvNumericCell2
        Me.ClCodBarrasUds.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClCodBarrasUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.SummaryCellStyle.Font = Nothing
        Me.ClCodBarrasUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.ToolTipText = "Unidades que se asignarán a la columna de unidad del documento con este código d" & _
            "e barras"
        Me.TCodBarras.FixedLenght = False
        Me.TCodBarras.MaxIdLenght = CType(8, Byte)
        Me.TCodBarras.QuickMaxRegisters = CType(30, Short)
        Me.TCodBarras.TableName = "CodBarras"
        '
        'DgvImpEsp
        '
        Me.DgvImpEsp.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvImpEsp.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvImpEsp.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvImpEsp.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvImpEsp.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvImpEsp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvImpEsp.Columns.Add(Me.DgvImpuestoEsp)
        Me.DgvImpEsp.Columns.Add(Me.DlgImpEspNombre)
        Me.DgvImpEsp.Columns.Add(Me.DgvImpEspImporte)
        Me.DgvImpEsp.DataTable = Me.TImpEspArt
        Me.DgvImpEsp.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvImpEsp.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvImpEsp.DefaultCellStyle.Font = Nothing
        Me.DgvImpEsp.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvImpEsp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvImpEsp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvImpEsp.EditorValue = Nothing
        Me.DgvImpEsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvImpEsp.Location = New System.Drawing.Point(727, 21)
        Me.DgvImpEsp.MarkFormAsModified = True
        Me.DgvImpEsp.Name = "DgvImpEsp"
        Me.DgvImpEsp.ReadOnly = False
        Me.DgvImpEsp.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvImpEsp.RowsDefaultCellStyle.Font = Nothing
        Me.DgvImpEsp.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvImpEsp.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvImpEsp.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvImpEsp.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvImpEsp.RowsEditingCellStyle.Font = Nothing
        Me.DgvImpEsp.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvImpEsp.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvImpEsp.Size = New System.Drawing.Size(358, 76)
        Me.DgvImpEsp.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvImpEsp.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvImpEsp.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvImpEsp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvImpEsp.TabIndex = 5

        Me.DgvImpuestoEsp.AutoFill = True
        Me.DgvImpuestoEsp.ButtonImage = My.Resources.Resources.Magnify
        Me.DgvImpuestoEsp.ColumnTitle = "Impuesto"
        Me.DgvImpuestoEsp.DataBaseField = "Impuesto"
        Me.DgvImpuestoEsp.DataTable = Me.TImpEsp
        Me.DgvImpuestoEsp.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvImpuestoEsp.DefaultCellStyle.Font = Nothing
        Me.DgvImpuestoEsp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvImpuestoEsp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvImpuestoEsp.FillWeight = CType(100, Byte)
        Me.DgvImpuestoEsp.IsRequired = True
        Me.DgvImpuestoEsp.MaxLenght = 2
        Me.DgvImpuestoEsp.Name = "DgvImpuestoEsp"
        Me.DgvImpuestoEsp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation2.FieldName = "Nombre"
        DGVColumnFieldRelation2.RelatedColumn = Me.DlgImpEspNombre
        Me.DgvImpuestoEsp.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.DgvImpuestoEsp.RelatedForm = GetType(FrmImpuestosEspeciales)
        Me.DgvImpuestoEsp.ShowButton = True
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.DgvImpuestoEsp.SummaryCell = DgvTextBoxCell4
        Me.DgvImpuestoEsp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvImpuestoEsp.SummaryCellStyle.Font = Nothing
        Me.DgvImpuestoEsp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvImpuestoEsp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvImpuestoEsp.ToolTipText = "Código del impuesto especial"
        Me.DgvImpuestoEsp.Width = 65
        Me.TImpEsp.MaxIdLenght = CType(2, Byte)
        Me.TImpEsp.QuickMaxRegisters = CType(30, Short)
        Me.TImpEsp.TableName = "ImpuestosEspeciales"
        Me.DgvImpEspImporte.ButtonImage = Nothing
        Me.DgvImpEspImporte.ColumnTitle = "Importe Ud."
        Me.DgvImpEspImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.DgvImpEspImporte.DataBaseField = "Importe"
        Me.DgvImpEspImporte.Decimals = CType(5, Byte)
        Me.DgvImpEspImporte.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.DgvImpEspImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvImpEspImporte.DefaultCellStyle.Font = Nothing
        Me.DgvImpEspImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvImpEspImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvImpEspImporte.FillWeight = CType(100, Byte)
        Me.DgvImpEspImporte.MaxRangeValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.DgvImpEspImporte.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.DgvImpEspImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DgvImpEspImporte.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DgvImpEspImporte.Name = "DgvImpEspImporte"
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.DgvImpEspImporte.SummaryCell = DgvNumericCell3
        Me.DgvImpEspImporte.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.DgvImpEspImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvImpEspImporte.SummaryCellStyle.Font = Nothing
        Me.DgvImpEspImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvImpEspImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvImpEspImporte.ToolTipText = "Importe unitario del impuesto."
        Me.TImpEspArt.MaxIdLenght = CType(10, Byte)
        Me.TImpEspArt.QuickMaxRegisters = CType(30, Short)
        Me.TImpEspArt.TableName = "ImpuestosEspArt"
        '
        'LblUdMedida
        '
        Me.LblUdMedida.AutoSize = True
        Me.LblUdMedida.BackColor = System.Drawing.Color.LightGreen
        Me.LblUdMedida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUdMedida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUdMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblUdMedida.ForeColor = System.Drawing.Color.Navy
        Me.LblUdMedida.Location = New System.Drawing.Point(3, 0)
        Me.LblUdMedida.Name = "LblUdMedida"
        Me.LblUdMedida.Size = New System.Drawing.Size(356, 18)
        Me.LblUdMedida.TabIndex = 0
        Me.LblUdMedida.Text = "Unidad de medida"
        Me.LblUdMedida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCodBarras
        '
        Me.LblCodBarras.AutoSize = True
        Me.LblCodBarras.BackColor = System.Drawing.Color.LightGreen
        
    End Sub

End Class
End Namespace
