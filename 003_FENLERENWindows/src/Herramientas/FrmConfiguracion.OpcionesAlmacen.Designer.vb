Option Explicit On

Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports Pribeza.Language
Imports FENLEREN.Windows.Components

Namespace Herramientas
Partial Public Class FrmConfiguracion
    Inherits DataForm


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfiguracion))
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.LblPrecioVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrecioVenta.Location = New System.Drawing.Point(36, 164)
        Me.LblPrecioVenta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPrecioVenta.Name = "LblPrecioVenta"
        Me.LblPrecioVenta.Size = New System.Drawing.Size(203, 25)
        Me.LblPrecioVenta.TabIndex = 8
        Me.LblPrecioVenta.Text = "Decimales Precio de Venta"
        Me.LblPrecioVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChkServirPedido_Sin_AlmacenAutomatico.AutoSize = True
        Me.ChkServirPedido_Sin_AlmacenAutomatico.DataBaseField = "ServirPedido_Sin_AlmacenAutomatico"
        Me.ChkServirPedido_Sin_AlmacenAutomatico.DataBaseValue = False
        Me.ChkServirPedido_Sin_AlmacenAutomatico.Location = New System.Drawing.Point(357, 94)
        Me.ChkServirPedido_Sin_AlmacenAutomatico.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkServirPedido_Sin_AlmacenAutomatico.Name = "ChkServirPedido_Sin_AlmacenAutomatico"
        Me.ChkServirPedido_Sin_AlmacenAutomatico.Size = New System.Drawing.Size(245, 36)
        Me.ChkServirPedido_Sin_AlmacenAutomatico.TabIndex = 21
        Me.ChkServirPedido_Sin_AlmacenAutomatico.Text = "No cargar el almacén del albarán" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automáticamente  al servir un pedido"
        Me.MainToolTip.SetToolTip(Me.ChkServirPedido_Sin_AlmacenAutomatico, "Si se marca esta casilla la aplicación no cargará el almacén desde el pedido de f" & _
        "orma automática cuando se utilice la función de servir pedido.")
        Me.ChkServirPedido_Sin_AlmacenAutomatico.UseVisualStyleBackColor = True
        Me.ChkAlmacenPorLinea.AutoSize = True
        Me.ChkAlmacenPorLinea.DataBaseField = "AlmacenPorLinea"
        Me.ChkAlmacenPorLinea.DataBaseValue = False
        Me.ChkAlmacenPorLinea.Location = New System.Drawing.Point(357, 65)
        Me.ChkAlmacenPorLinea.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkAlmacenPorLinea.Name = "ChkAlmacenPorLinea"
        Me.ChkAlmacenPorLinea.Size = New System.Drawing.Size(199, 20)
        Me.ChkAlmacenPorLinea.TabIndex = 20
        Me.ChkAlmacenPorLinea.Text = "Mostrar columna de almacén"
        Me.MainToolTip.SetToolTip(Me.ChkAlmacenPorLinea, "Si activa esta casilla se mostrará una columna para seleccionar el almacen en cad" & _
        "a linea de documento")
        Me.ChkAlmacenPorLinea.UseVisualStyleBackColor = True
        Me.TxtDecimalesUds.BackColor = System.Drawing.Color.Empty
        Me.TxtDecimalesUds.DataBaseField = "DecUds"
        Me.TxtDecimalesUds.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDecimalesUds.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDecimalesUds.Location = New System.Drawing.Point(251, 196)
        Me.TxtDecimalesUds.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDecimalesUds.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtDecimalesUds.Name = "TxtDecimalesUds"
        Me.TxtDecimalesUds.Size = New System.Drawing.Size(81, 22)
        Me.TxtDecimalesUds.TabIndex = 11
        Me.TxtDecimalesUds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDecimalesUds, "Indica la cantidad de decimales que se usarán para la unidad de venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No reduzca nunc" & _
        "a este valor si ya ha realizado movimientos de stock.")
        Me.ChkVariantes.AutoSize = True
        Me.ChkVariantes.DataBaseField = "GestionaVariantes"
        Me.ChkVariantes.DataBaseValue = False
        Me.ChkVariantes.Location = New System.Drawing.Point(357, 138)
        Me.ChkVariantes.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkVariantes.Name = "ChkVariantes"
        Me.ChkVariantes.Size = New System.Drawing.Size(202, 20)
        Me.ChkVariantes.TabIndex = 22
        Me.ChkVariantes.Text = "Mostrar columna de variantes"
        Me.MainToolTip.SetToolTip(Me.ChkVariantes, "Si activa esta casilla se mostrará una columna para seleccionar la variante de ar" & _
        "tículo en los movimientos de almacén.")
        Me.ChkVariantes.UseVisualStyleBackColor = True
        Me.TxtDtoCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoCompra.DataBaseField = "DtosCompra"
        Me.TxtDtoCompra.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoCompra.Location = New System.Drawing.Point(251, 68)
        Me.TxtDtoCompra.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDtoCompra.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtDtoCompra.Name = "TxtDtoCompra"
        Me.TxtDtoCompra.Size = New System.Drawing.Size(81, 22)
        Me.TxtDtoCompra.TabIndex = 3
        Me.TxtDtoCompra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoCompra, "Indica cuantas columnas de descuento en linea son necesarias en los documentos de " & _
        "compra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estos descuentos se comportarán como descuentos en cascad" & _
        "a cuando se use más de uno.")
        Me.ChkRoturaStock.AutoSize = True
        Me.ChkRoturaStock.DataBaseField = "BloqueoRoturaStock"
        Me.ChkRoturaStock.DataBaseValue = False
        Me.ChkRoturaStock.Location = New System.Drawing.Point(357, 37)
        Me.ChkRoturaStock.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkRoturaStock.Name = "ChkRoturaStock"
        Me.ChkRoturaStock.Size = New System.Drawing.Size(182, 20)
        Me.ChkRoturaStock.TabIndex = 19
        Me.ChkRoturaStock.Text = "No permitir rotura de stock"
        Me.MainToolTip.SetToolTip(Me.ChkRoturaStock, resources.GetString("ChkRoturaStock.ToolTip"))
        Me.ChkRoturaStock.UseVisualStyleBackColor = True
        Me.LblDtoCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoCompra.Location = New System.Drawing.Point(36, 68)
        Me.LblDtoCompra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDtoCompra.Name = "LblDtoCompra"
        Me.LblDtoCompra.Size = New System.Drawing.Size(203, 25)
        Me.LblDtoCompra.TabIndex = 2
        Me.LblDtoCompra.Text = "Columnas de Dto. en Compras"
        Me.LblDtoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPrecioCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrecioCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrecioCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrecioCompra.Location = New System.Drawing.Point(36, 132)
        Me.LblPrecioCompra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPrecioCompra.Name = "LblPrecioCompra"
        Me.LblPrecioCompra.Size = New System.Drawing.Size(203, 25)
        Me.LblPrecioCompra.TabIndex = 6
        Me.LblPrecioCompra.Text = "Decimales Precio de Compra"
        Me.LblPrecioCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtDtoVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoVenta.DataBaseField = "DtosVenta"
        Me.TxtDtoVenta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoVenta.Location = New System.Drawing.Point(251, 100)
        Me.TxtDtoVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDtoVenta.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtDtoVenta.Name = "TxtDtoVenta"
        Me.TxtDtoVenta.Size = New System.Drawing.Size(81, 22)
        Me.TxtDtoVenta.TabIndex = 5
        Me.TxtDtoVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoVenta, "Indica cuantas columnas de descuento en linea son necesarias en los documentos de " & _
        "venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estos descuentos se comportarán como descuentos en cascad" & _
        "a cuando se use más de uno.")
        Me.TxtDecimalesVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtDecimalesVenta.DataBaseField = "DecVenta"
        Me.TxtDecimalesVenta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDecimalesVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDecimalesVenta.Location = New System.Drawing.Point(251, 164)
        Me.TxtDecimalesVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDecimalesVenta.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtDecimalesVenta.Name = "TxtDecimalesVenta"
        Me.TxtDecimalesVenta.Size = New System.Drawing.Size(81, 22)
        Me.TxtDecimalesVenta.TabIndex = 9
        Me.TxtDecimalesVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDecimalesVenta, "Indica la cantidad de decimales que se usará para los precios de venta.")
        Me.TxtCdarChars.BackColor = System.Drawing.Color.Empty
        Me.TxtCdarChars.DataBaseField = "CdArChars"
        Me.TxtCdarChars.DataBaseValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtCdarChars.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCdarChars.Location = New System.Drawing.Point(251, 36)
        Me.TxtCdarChars.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCdarChars.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TxtCdarChars.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtCdarChars.Name = "TxtCdarChars"
        Me.TxtCdarChars.Size = New System.Drawing.Size(81, 22)
        Me.TxtCdarChars.TabIndex = 1
        Me.TxtCdarChars.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCdarChars, "Cantidad de caracteres que se usará para los códigos de artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este campo no s" & _
        "e puede cambiar si ya se han dado de alta artículos.")
        Me.TxtCdarChars.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtDecimalesCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtDecimalesCompra.DataBaseField = "DecCompra"
        Me.TxtDecimalesCompra.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDecimalesCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDecimalesCompra.Location = New System.Drawing.Point(251, 132)
        Me.TxtDecimalesCompra.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDecimalesCompra.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.TxtDecimalesCompra.Name = "TxtDecimalesCompra"
        Me.TxtDecimalesCompra.Size = New System.Drawing.Size(81, 22)
        Me.TxtDecimalesCompra.TabIndex = 7
        Me.TxtDecimalesCompra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDecimalesCompra, "Indica la cantidad de decimales que se usará para los precios de compra.")
        Me.ChkFechaCad.AutoSize = True
        Me.ChkFechaCad.DataBaseField = "GestionaCaducidad"
        Me.ChkFechaCad.DataBaseValue = False
        Me.ChkFechaCad.Enabled = False
        Me.ChkFechaCad.Location = New System.Drawing.Point(357, 194)
        Me.ChkFechaCad.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkFechaCad.Name = "ChkFechaCad"
        Me.ChkFechaCad.Size = New System.Drawing.Size(254, 20)
        Me.ChkFechaCad.TabIndex = 24
        Me.ChkFechaCad.Text = "Mostrar columna de Fecha Caducidad"
        Me.MainToolTip.SetToolTip(Me.ChkFechaCad, resources.GetString("ChkFechaCad.ToolTip"))
        Me.ChkFechaCad.UseVisualStyleBackColor = True
        Me.LblIvaPortes.AutoSize = True
        Me.LblIvaPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIvaPortes.Location = New System.Drawing.Point(16, 233)
        Me.LblIvaPortes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblIvaPortes.Name = "LblIvaPortes"
        Me.LblIvaPortes.Size = New System.Drawing.Size(100, 16)
        Me.LblIvaPortes.TabIndex = 12
        Me.LblIvaPortes.Text = "IVA para portes"
        Me.LblIvaPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChkUsaLote.AutoSize = True
        Me.ChkUsaLote.DataBaseField = "GestionaLotes"
        Me.ChkUsaLote.DataBaseValue = False
        Me.ChkUsaLote.Location = New System.Drawing.Point(357, 166)
        Me.ChkUsaLote.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkUsaLote.Name = "ChkUsaLote"
        Me.ChkUsaLote.Size = New System.Drawing.Size(233, 20)
        Me.ChkUsaLote.TabIndex = 23
        Me.ChkUsaLote.Text = "Mostrar columna de Lote / Nº Serie"
        Me.MainToolTip.SetToolTip(Me.ChkUsaLote, "Indica si se mostrará una columna para introducir el número de serie o Lote de art" & _
        "ículo en los movimientos de almacén")
        Me.ChkUsaLote.UseVisualStyleBackColor = True
        Me.LblDtoVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoVenta.Location = New System.Drawing.Point(36, 100)
        Me.LblDtoVenta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDtoVenta.Name = "LblDtoVenta"
        Me.LblDtoVenta.Size = New System.Drawing.Size(203, 25)
        Me.LblDtoVenta.TabIndex = 4
        Me.LblDtoVenta.Text = "Columnas de Dto. en Ventas"
        Me.LblDtoVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmbIvaPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbIvaPortes.ContentType = Pribeza.WinForms.DbContentType.DataTable
        Me.CmbIvaPortes.DataBaseField = "IvaPortes"
        Me.CmbIvaPortes.DataBaseValue = Nothing
        Me.CmbIvaPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIvaPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbIvaPortes.FormattingEnabled = True
        Me.CmbIvaPortes.Location = New System.Drawing.Point(135, 228)
        Me.CmbIvaPortes.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbIvaPortes.Name = "CmbIvaPortes"
        Me.CmbIvaPortes.RelatedForm = Nothing
        Me.CmbIvaPortes.Size = New System.Drawing.Size(196, 24)
        Me.CmbIvaPortes.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.CmbIvaPortes, "Indica el tipo de IVA a utilizar en documentos de Compra o Venta para los portes." & _
                "")
        Me.GbOpcDefectoGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.LblFPago)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.LblTarifa)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.TxtFPago)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.TxtNombreFPago)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.CmdSearchTarifa)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.TxtTarifa)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.LblNombreTarifa)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.CmdSearchFPago)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.LblNombreFPago)
        Me.GbOpcDefectoGeneral.Controls.Add(Me.TxtNombreTarifa)
        Me.GbOpcDefectoGeneral.Location = New System.Drawing.Point(12, 418)
        Me.GbOpcDefectoGeneral.Margin = New System.Windows.Forms.Padding(4)
        Me.GbOpcDefectoGeneral.Name = "GbOpcDefectoGeneral"
        Me.GbOpcDefectoGeneral.Padding = New System.Windows.Forms.Padding(4)
        Me.GbOpcDefectoGeneral.Size = New System.Drawing.Size(687, 166)
        Me.GbOpcDefectoGeneral.TabIndex = 2
        Me.GbOpcDefectoGeneral.TabStop = False
        Me.GbOpcDefectoGeneral.Text = "Otros valores por defecto"
        Me.LblFPago.AutoSize = True
        Me.LblFPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPago.Location = New System.Drawing.Point(15, 26)
        Me.LblFPago.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFPago.Name = "LblFPago"
        Me.LblFPago.Size = New System.Drawing.Size(101, 16)
        Me.LblFPago.TabIndex = 0
        Me.LblFPago.Text = "Forma de Pago"
        Me.LblFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblTarifa.AutoSize = True
        Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTarifa.Location = New System.Drawing.Point(15, 74)
        Me.LblTarifa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(42, 16)
        Me.LblTarifa.TabIndex = 5
        Me.LblTarifa.Text = "Tarifa"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtFPago.AutoFill = True
        Me.TxtFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtFPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFPago.DataBaseField = "FPago"
        Me.TxtFPago.DataBaseValue = ""
        Me.TxtFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPago.Location = New System.Drawing.Point(15, 46)
        Me.TxtFPago.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFPago.MaxLength = 3
        Me.TxtFPago.Name = "TxtFPago"
        Me.TxtFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombreFPago
        Me.TxtFPago.RelatedFields.Add(FieldRelation3)
        Me.TxtFPago.RelatedForm = Nothing
        Me.TxtFPago.RelatedTable = Me.TFPago
        Me.TxtFPago.Size = New System.Drawing.Size(107, 22)
        Me.TxtFPago.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFPago, "Indica la forma de pago por defecto para los documntos de compra y venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se aplicará" & _
        " esta forma de pago cuando el cliente, proveedor o acreedor no tengan una especí" & _
        "fica indicada en su ficha")
        Me.TFPago.MaxIdLenght = CType(3, Byte)
        Me.TFPago.QuickMaxRegisters = CType(30, Short)
        Me.TFPago.TableName = "FPagos"
        Me.CmdSearchTarifa.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchTarifa.Location = New System.Drawing.Point(131, 94)
        Me.CmdSearchTarifa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CmdSearchTarifa.Name = "CmdSearchTarifa"
        Me.CmdSearchTarifa.Size = New System.Drawing.Size(27, 25)
        Me.CmdSearchTarifa.TabIndex = 7
        Me.CmdSearchTarifa.TextBox = Me.TxtTarifa
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(15, 94)
        Me.TxtTarifa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation4)
        Me.TxtTarifa.RelatedForm = Nothing
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(107, 22)
        Me.TxtTarifa.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Indica la tarifa de precios que se aplicará por defecto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará esta tarifa en todo" & _
        "s los clientes que no tengan una específica asignada en su ficha.")
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        Me.LblNombreTarifa.AutoSize = True
        Me.LblNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTarifa.Location = New System.Drawing.Point(165, 74)
        Me.LblNombreTarifa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreTarifa.Name = "LblNombreTarifa"
        Me.LblNombreTarifa.Size = New System.Drawing.Size(79, 16)
        Me.LblNombreTarifa.TabIndex = 8
        Me.LblNombreTarifa.Text = "Descripcion"
        Me.LblNombreTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSearchFPago.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchFPago.Location = New System.Drawing.Point(131, 46)
        Me.CmdSearchFPago.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CmdSearchFPago.Name = "CmdSearchFPago"
        Me.CmdSearchFPago.Size = New System.Drawing.Size(27, 25)
        Me.CmdSearchFPago.TabIndex = 2
        Me.CmdSearchFPago.TextBox = Me.TxtFPago
        Me.LblNombreFPago.AutoSize = True
        Me.LblNombreFPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFPago.Location = New System.Drawing.Point(165, 26)
        Me.LblNombreFPago.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreFPago.Name = "LblNombreFPago"
        Me.LblNombreFPago.Size = New System.Drawing.Size(79, 16)
        Me.LblNombreFPago.TabIndex = 3
        Me.LblNombreFPago.Text = "Descripcion"
        Me.LblNombreFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GbSeries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbSeries.Controls.Add(Me.TxtSerieAlbCompra)
        Me.GbSeries.Controls.Add(Me.LblSerieAlbCompra)
        Me.GbSeries.Controls.Add(Me.TxtSeriePedCompra)
        Me.GbSeries.Controls.Add(Me.LblSeriePedCompra)
        Me.GbSeries.Controls.Add(Me.TxtSerieDevCompra)
        Me.GbSeries.Controls.Add(Me.LblSerieDevCompra)
        Me.GbSeries.Controls.Add(Me.TxtSerieFactVenta)
        Me.GbSeries.Controls.Add(Me.LblSerieFactVenta)
        Me.GbSeries.Controls.Add(Me.TxtSerieAlbVenta)
        Me.GbSeries.Controls.Add(Me.LblSerieAlbVenta)
        Me.GbSeries.Controls.Add(Me.TxtSeriePedVenta)
        Me.GbSeries.Controls.Add(Me.LblSeriePedVenta)
        Me.GbSeries.Controls.Add(Me.TxtSeriePresupVenta)
        Me.GbSeries.Controls.Add(Me.LblSeriePresupVenta)
        Me.GbSeries.Controls.Add(Me.TxtSerieTickets)
        Me.GbSeries.Controls.Add(Me.LblSerieTickets)
        Me.GbSeries.Location = New System.Drawing.Point(955, 7)
        Me.GbSeries.Margin = New System.Windows.Forms.Padding(4)
        Me.GbSeries.Name = "GbSeries"
        Me.GbSeries.Padding = New System.Windows.Forms.Padding(4)
        Me.GbSeries.Size = New System.Drawing.Size(337, 404)
        Me.GbSeries.TabIndex = 1
        Me.GbSeries.TabStop = False
        Me.GbSeries.Text = "Series de documentos por defecto"
        Me.TxtSerieAlbCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerieAlbCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.DataBaseField = "SerieAlbaranCompra"
        Me.TxtSerieAlbCompra.DataBaseValue = ""
        Me.TxtSerieAlbCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieAlbCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieAlbCompra.Location = New System.Drawing.Point(156, 215)
        Me.TxtSerieAlbCompra.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSerieAlbCompra.MaxLength = 20
        Me.TxtSerieAlbCompra.Name = "TxtSerieAlbCompra"
        Me.TxtSerieAlbCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.RelatedForm = Nothing
        Me.TxtSerieAlbCompra.RelatedTable = Nothing
        Me.TxtSerieAlbCompra.Size = New System.Drawing.Size(172, 22)
        Me.TxtSerieAlbCompra.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtSerieAlbCompra, resources.GetString("TxtSerieAlbCompra.ToolTip"))
        Me.LblSerieAlbCompra.AutoSize = True
        Me.LblSerieAlbCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieAlbCompra.Location = New System.Drawing.Point(20, 220)
        Me.LblSerieAlbCompra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSerieAlbCompra.Name = "LblSerieAlbCompra"
        Me.LblSerieAlbCompra.Size = New System.Drawing.Size(122, 16)
        Me.LblSerieAlbCompra.TabIndex = 12
        Me.LblSerieAlbCompra.Text = "Albarán de compra"
        Me.LblSerieAlbCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtSeriePedCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriePedCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.DataBaseField = "SeriePedidoCompra"
        Me.TxtSeriePedCompra.DataBaseValue = ""
        Me.TxtSeriePedCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePedCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePedCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePedCompra.Location = New System.Drawing.Point(156, 183)
        Me.TxtSeriePedCompra.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSeriePedCompra.MaxLength = 20
        Me.TxtSeriePedCompra.Name = "TxtSeriePedCompra"
        Me.TxtSeriePedCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.RelatedForm = Nothing
        Me.TxtSeriePedCompra.RelatedTable = Nothing
        Me.TxtSeriePedCompra.Size = New System.Drawing.Size(172, 22)
        Me.TxtSeriePedCompra.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtSeriePedCompra, resources.GetString("TxtSeriePedCompra.ToolTip"))
        Me.LblSeriePedCompra.AutoSize = True
        Me.LblSeriePedCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeriePedCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeriePedCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeriePedCompra.Location = New System.Drawing.Point(24, 188)
        Me.LblSeriePedCompra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSeriePedCompra.Name = "LblSeriePedCompra"
        Me.LblSeriePedCompra.Size = New System.Drawing.Size(119, 16)
        Me.LblSeriePedCompra.TabIndex = 10
        Me.LblSeriePedCompra.Text = "Pedido de compra"
        Me.LblSeriePedCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtSerieDevCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerieDevCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.DataBaseField = "SerieDevCompra"
        Me.TxtSerieDevCompra.DataBaseValue = ""
        Me.TxtSerieDevCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieDevCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieDevCompra.Location = New System.Drawing.Point(156, 151)
        Me.TxtSerieDevCompra.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSerieDevCompra.MaxLength = 20
        Me.TxtSerieDevCompra.Name = "TxtSerieDevCompra"
        Me.TxtSerieDevCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.RelatedForm = Nothing
        Me.TxtSerieDevCompra.RelatedTable = Nothing
        Me.TxtSerieDevCompra.Size = New System.Drawing.Size(172, 22)
        Me.TxtSerieDevCompra.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtSerieDevCompra, resources.GetString("TxtSerieDevCompra.ToolTip"))
        Me.LblSerieDevCompra.AutoSize = True
        Me.LblSerieDevCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieDevCompra.Location = New System.Drawing.Point(15, 155)
        Me.LblSerieDevCompra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSerieDevCompra.Name = "LblSerieDevCompra"
        Me.LblSerieDevCompra.Size = New System.Drawing.Size(126, 16)
        Me.LblSerieDevCompra.TabIndex = 8
        Me.LblSerieDevCompra.Text = "Devolución Compra"
        Me.LblSerieDevCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtSerieFactVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerieFactVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.DataBaseField = "SerieFacturaVenta"
        Me.TxtSerieFactVenta.DataBaseValue = ""
        Me.TxtSerieFactVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieFactVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieFactVenta.Location = New System.Drawing.Point(156, 119)
        Me.TxtSerieFactVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSerieFactVenta.MaxLength = 20
        Me.TxtSerieFactVenta.Name = "TxtSerieFactVenta"
        Me.TxtSerieFactVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.RelatedForm = Nothing
        Me.TxtSerieFactVenta.RelatedTable = Nothing
        Me.TxtSerieFactVenta.Size = New System.Drawing.Size(172, 22)
        Me.TxtSerieFactVenta.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtSerieFactVenta, resources.GetString("TxtSerieFactVenta.ToolTip"))
        Me.LblSerieFactVenta.AutoSize = True
        Me.LblSerieFactVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieFactVenta.Location = New System.Drawing.Point(29, 124)
        Me.LblSerieFactVenta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSerieFactVenta.Name = "LblSerieFactVenta"
        Me.LblSerieFactVenta.Size = New System.Drawing.Size(109, 16)
        Me.LblSerieFactVenta.TabIndex = 6
        Me.LblSerieFactVenta.Text = "Factura de Venta"
        Me.LblSerieFactVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtSerieAlbVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerieAlbVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.DataBaseField = "SerieAlbaranVenta"
        Me.TxtSerieAlbVenta.DataBaseValue = ""
        Me.TxtSerieAlbVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieAlbVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieAlbVenta.Location = New System.Drawing.Point(156, 87)
        Me.TxtSerieAlbVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSerieAlbVenta.MaxLength = 20
        Me.TxtSerieAlbVenta.Name = "TxtSerieAlbVenta"
        Me.TxtSerieAlbVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.RelatedForm = Nothing
        Me.TxtSerieAlbVenta.RelatedTable = Nothing
        Me.TxtSerieAlbVenta.Size = New System.Drawing.Size(172, 22)
        Me.TxtSerieAlbVenta.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtSerieAlbVenta, resources.GetString("TxtSerieAlbVenta.ToolTip"))
        Me.LblSerieAlbVenta.AutoSize = True
        Me.LblSerieAlbVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieAlbVenta.Location = New System.Drawing.Point(29, 92)
        Me.LblSerieAlbVenta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSerieAlbVenta.Name = "LblSerieAlbVenta"
        Me.LblSerieAlbVenta.Size = New System.Drawing.Size(111, 16)
        Me.LblSerieAlbVenta.TabIndex = 4
        Me.LblSerieAlbVenta.Text = "Albarán de Venta"
        Me.LblSerieAlbVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtSeriePedVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriePedVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedVenta.DataBaseField = "SeriePedidoVenta"
        Me.TxtSeriePedVenta.DataBaseValue = ""
        Me.TxtSeriePedVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePedVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePedVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePedVenta.Location = New System.Drawing.Point(156, 55)
        Me.TxtSeriePedVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSeriePedVenta.MaxLength = 20
        Me.TxtSeriePedVenta.Name = "TxtSeriePedVenta"
        Me.TxtSeriePedVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedVenta.RelatedForm = Nothing
        Me.TxtSeriePedVenta.RelatedTable = Nothing
        Me.TxtSeriePedVenta.Size = New System.Drawing.Size(172, 22)
        Me.TxtSeriePedVenta.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtSeriePedVenta, resources.GetString("TxtSeriePedVenta.ToolTip"))
        Me.LblSeriePedVenta.AutoSize = True
        Me.LblSeriePedVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeriePedVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeriePedVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeriePedVenta.Location = New System.Drawing.Point(33, 60)
        Me.LblSeriePedVenta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSeriePedVenta.Name = "LblSeriePedVenta"
        Me.LblSeriePedVenta.Size = New System.Drawing.Size(108, 16)
        Me.LblSeriePedVenta.TabIndex = 2
        Me.LblSeriePedVenta.Text = "Pedido de Venta"
        Me.LblSeriePedVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtSeriePresupVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeriePresupVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.DataBaseField = "SeriePresupVenta"
        Me.TxtSeriePresupVenta.DataBaseValue = ""
        Me.TxtSeriePresupVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePresupVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePresupVenta.Location = New System.Drawing.Point(156, 23)
        Me.TxtSeriePresupVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSeriePresupVenta.MaxLength = 20
        Me.TxtSeriePresupVenta.Name = "TxtSeriePresupVenta"
        Me.TxtSeriePresupVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.RelatedForm = Nothing
        Me.TxtSeriePresupVenta.RelatedTable = Nothing
        Me.TxtSeriePresupVenta.Size = New System.Drawing.Size(172, 22)
        Me.TxtSeriePresupVenta.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtSeriePresupVenta, resources.GetString("TxtSeriePresupVenta.ToolTip"))
        Me.LblSeriePresupVenta.AutoSize = True
        Me.LblSeriePresupVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeriePresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeriePresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeriePresupVenta.Location = New System.Drawing.Point(19, 28)
        Me.LblSeriePresupVenta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSeriePresupVenta.Name = "LblSeriePresupVenta"
        Me.LblSeriePresupVenta.Size = New System.Drawing.Size(121, 16)
        Me.LblSeriePresupVenta.TabIndex = 0
        Me.LblSeriePresupVenta.Text = "Presupuesto Venta"
        Me.LblSeriePresupVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtSerieTickets.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSerieTickets.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.DataBaseField = "SerieTicket"
        Me.TxtSerieTickets.DataBaseValue = ""
        Me.TxtSerieTickets.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieTickets.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieTickets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieTickets.Location = New System.Drawing.Point(156, 247)
        Me.TxtSerieTickets.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSerieTickets.MaxLength = 20
        Me.TxtSerieTickets.Name = "TxtSerieTickets"
        Me.TxtSerieTickets.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.RelatedForm = Nothing
        Me.TxtSerieTickets.RelatedTable = Nothing
        Me.TxtSerieTickets.Size = New System.Drawing.Size(172, 22)
        Me.TxtSerieTickets.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtSerieTickets, resources.GetString("TxtSerieTickets.ToolTip"))
        Me.LblSerieTickets.AutoSize = True
        Me.LblSerieTickets.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieTickets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieTickets.Location = New System.Drawing.Point(92, 252)
        Me.LblSerieTickets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSerieTickets.Name = "LblSerieTickets"
        Me.LblSerieTickets.Size = New System.Drawing.Size(51, 16)
        Me.LblSerieTickets.TabIndex = 14
        Me.LblSerieTickets.Text = "Tickets"
        Me.LblSerieTickets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GbTPV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbTPV.Controls.Add(Me.LblDtoPuntos)
        Me.GbTPV.Controls.Add(Me.LblConvercionEuroPuntos)
        Me.GbTPV.Controls.Add(Me.TxtDtoPuntos)
        Me.GbTPV.Controls.Add(Me.TxtConvercionEuroPuntos)
        Me.GbTPV.Controls.Add(Me.LblClienteTpv)
        Me.GbTPV.Controls.Add(Me.TxtNombreCliente)
        Me.GbTPV.Controls.Add(Me.TxtClienteTpv)
        Me.GbTPV.Controls.Add(Me.CmdSearchCliente)
        Me.GbTPV.Controls.Add(Me.LblNombreCliente)
        Me.GbTPV.Controls.Add(Me.ChkLineaRapida)
        Me.GbTPV.Controls.Add(Me.ChkUnirLineas)
        Me.GbTPV.Controls.Add(Me.ChkAutoPrint)
        Me.GbTPV.Location = New System.Drawing.Point(707, 418)
        Me.GbTPV.Margin = New System.Windows.Forms.Padding(4)
        Me.GbTPV.Name = "GbTPV"
        Me.GbTPV.Padding = New System.Windows.Forms.Padding(4)
        Me.GbTPV.Size = New System.Drawing.Size(585, 166)
        Me.GbTPV.TabIndex = 3
        Me.GbTPV.TabStop = False
        Me.GbTPV.Text = "Configuración del TPV"
        Me.LblDtoPuntos.AutoSize = True
        Me.LblDtoPuntos.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoPuntos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoPuntos.Location = New System.Drawing.Point(181, 74)
        Me.LblDtoPuntos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDtoPuntos.Name = "LblDtoPuntos"
        Me.LblDtoPuntos.Size = New System.Drawing.Size(94, 16)
        Me.LblDtoPuntos.TabIndex = 7
        Me.LblDtoPuntos.Text = "%Dto a puntos"
    End Sub

End Class
End Namespace
