Imports FENLEREN.Windows.Maestros.Contabilidad
Imports FENLEREN.Windows.Maestros.Trafico
Imports FENLEREN.Windows.Maestros.Ventas

Namespace Herramientas
Partial Class FrmConfiguracion
#Disable Warning IDE1006 ' Estilos de nombres
    Inherits Pribeza.WinForms.DataForm
#Enable Warning IDE1006 ' Estilos de nombres

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfiguracion))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim RadioBoxGroupItem34 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem35 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem36 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem37 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem38 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem39 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem40 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation20 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.LblDtoPuntos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblConvercionEuroPuntos
        '
        Me.LblConvercionEuroPuntos.AutoSize = True
        Me.LblConvercionEuroPuntos.BackColor = System.Drawing.SystemColors.Control
        Me.LblConvercionEuroPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConvercionEuroPuntos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblConvercionEuroPuntos.Location = New System.Drawing.Point(8, 74)
        Me.LblConvercionEuroPuntos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblConvercionEuroPuntos.Name = "LblConvercionEuroPuntos"
        Me.LblConvercionEuroPuntos.Size = New System.Drawing.Size(151, 16)
        Me.LblConvercionEuroPuntos.TabIndex = 5
        Me.LblConvercionEuroPuntos.Text = "Conversión Euro/Puntos"
        Me.LblConvercionEuroPuntos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtoPuntos
        '
        Me.TxtDtoPuntos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDtoPuntos.DataBaseField = "DtoTicketPuntos"
        Me.TxtDtoPuntos.DataBaseValue = Nothing
        Me.TxtDtoPuntos.Decimals = CType(2, Byte)
        Me.TxtDtoPuntos.Enabled = False
        Me.TxtDtoPuntos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDtoPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtoPuntos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPuntos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPuntos.Location = New System.Drawing.Point(181, 94)
        Me.TxtDtoPuntos.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDtoPuntos.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDtoPuntos.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtDtoPuntos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoPuntos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoPuntos.Name = "TxtDtoPuntos"
        Me.TxtDtoPuntos.Nullable = True
        Me.TxtDtoPuntos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDtoPuntos.Size = New System.Drawing.Size(100, 22)
        Me.TxtDtoPuntos.TabIndex = 8
        Me.TxtDtoPuntos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoPuntos, resources.GetString("TxtDtoPuntos.ToolTip"))
        Me.TxtDtoPuntos.Value = Nothing
        '
        'TxtConvercionEuroPuntos
        '
        Me.TxtConvercionEuroPuntos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtConvercionEuroPuntos.DataBaseField = "CambioEuroPuntos"
        Me.TxtConvercionEuroPuntos.DataBaseValue = Nothing
        Me.TxtConvercionEuroPuntos.Decimals = CType(0, Byte)
        Me.TxtConvercionEuroPuntos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtConvercionEuroPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConvercionEuroPuntos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtConvercionEuroPuntos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtConvercionEuroPuntos.Location = New System.Drawing.Point(8, 94)
        Me.TxtConvercionEuroPuntos.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtConvercionEuroPuntos.MaxLength = 6
        Me.TxtConvercionEuroPuntos.MaxRecommendedValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.TxtConvercionEuroPuntos.Maxvalue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.TxtConvercionEuroPuntos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtConvercionEuroPuntos.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtConvercionEuroPuntos.Name = "TxtConvercionEuroPuntos"
        Me.TxtConvercionEuroPuntos.Nullable = True
        Me.TxtConvercionEuroPuntos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtConvercionEuroPuntos.Size = New System.Drawing.Size(164, 22)
        Me.TxtConvercionEuroPuntos.TabIndex = 6
        Me.TxtConvercionEuroPuntos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtConvercionEuroPuntos, "Indica el número de puntos que equivalen a 1 euro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esto se usará para determinar descue" &
        "ntos a cambio de puntos al generar tickets.")
        Me.TxtConvercionEuroPuntos.Value = Nothing
        '
        'LblClienteTpv
        '
        Me.LblClienteTpv.AutoSize = True
        Me.LblClienteTpv.BackColor = System.Drawing.SystemColors.Control
        Me.LblClienteTpv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClienteTpv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblClienteTpv.Location = New System.Drawing.Point(8, 26)
        Me.LblClienteTpv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblClienteTpv.Name = "LblClienteTpv"
        Me.LblClienteTpv.Size = New System.Drawing.Size(121, 16)
        Me.LblClienteTpv.TabIndex = 0
        Me.LblClienteTpv.Text = "Cliente por Defecto"
        Me.LblClienteTpv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtClienteTpv
        '
        Me.TxtClienteTpv.AutoFill = True
        Me.TxtClienteTpv.BackColor = System.Drawing.Color.Empty
        Me.TxtClienteTpv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtClienteTpv.DataBaseField = "DefaultCustomer"
        Me.TxtClienteTpv.DataBaseValue = ""
        Me.TxtClienteTpv.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtClienteTpv.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtClienteTpv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClienteTpv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtClienteTpv.Location = New System.Drawing.Point(8, 46)
        Me.TxtClienteTpv.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtClienteTpv.MaxLength = 6
        Me.TxtClienteTpv.Name = "TxtClienteTpv"
        Me.TxtClienteTpv.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "NombreFiscal"
        FieldRelation1.RelatedControl = Me.TxtNombreCliente
        Me.TxtClienteTpv.RelatedFields.Add(FieldRelation1)
        Me.TxtClienteTpv.RelatedForm = Nothing
        Me.TxtClienteTpv.RelatedTable = Me.TClientes
        Me.TxtClienteTpv.Size = New System.Drawing.Size(129, 22)
        Me.TxtClienteTpv.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtClienteTpv, "Cliente por defecto para los tickets de venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este cliente no se imprime en los ticket" &
        "s.")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'CmdSearchCliente
        '
        Me.CmdSearchCliente.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchCliente.Location = New System.Drawing.Point(147, 46)
        Me.CmdSearchCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CmdSearchCliente.Name = "CmdSearchCliente"
        Me.CmdSearchCliente.Size = New System.Drawing.Size(27, 25)
        Me.CmdSearchCliente.TabIndex = 2
        Me.CmdSearchCliente.TextBox = Me.TxtClienteTpv
        '
        'LblNombreCliente
        '
        Me.LblNombreCliente.AutoSize = True
        Me.LblNombreCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCliente.Location = New System.Drawing.Point(181, 26)
        Me.LblNombreCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreCliente.Name = "LblNombreCliente"
        Me.LblNombreCliente.Size = New System.Drawing.Size(95, 16)
        Me.LblNombreCliente.TabIndex = 3
        Me.LblNombreCliente.Text = "Nombre Fiscal"
        Me.LblNombreCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkLineaRapida
        '
        Me.ChkLineaRapida.AutoSize = True
        Me.ChkLineaRapida.DataBaseField = "LineaRapida"
        Me.ChkLineaRapida.DataBaseValue = False
        Me.ChkLineaRapida.Location = New System.Drawing.Point(12, 126)
        Me.ChkLineaRapida.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkLineaRapida.Name = "ChkLineaRapida"
        Me.ChkLineaRapida.Size = New System.Drawing.Size(107, 20)
        Me.ChkLineaRapida.TabIndex = 9
        Me.ChkLineaRapida.TabStop = False
        Me.ChkLineaRapida.Text = "Linea Rápida"
        Me.MainToolTip.SetToolTip(Me.ChkLineaRapida, "Si se marca esta casilla, cada vez que inserte una nueva linea en un ticket," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la aplicació" &
        "n saltará automáticamente a la siguiente linea.")
        Me.ChkLineaRapida.UseVisualStyleBackColor = True
        '
        'ChkUnirLineas
        '
        Me.ChkUnirLineas.AutoSize = True
        Me.ChkUnirLineas.DataBaseField = "UnirLineas"
        Me.ChkUnirLineas.DataBaseValue = False
        Me.ChkUnirLineas.Location = New System.Drawing.Point(139, 126)
        Me.ChkUnirLineas.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkUnirLineas.Name = "ChkUnirLineas"
        Me.ChkUnirLineas.Size = New System.Drawing.Size(188, 20)
        Me.ChkUnirLineas.TabIndex = 10
        Me.ChkUnirLineas.TabStop = False
        Me.ChkUnirLineas.Text = "Unión automática de lineas"
        Me.MainToolTip.SetToolTip(Me.ChkUnirLineas, "Si se marca esta casilla, al insertar una nueva linea de venta en un ticket" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "que coincida con" &
        " una linea anterior, se suman las unidades en dicha linea.")
        Me.ChkUnirLineas.UseVisualStyleBackColor = True
        '
        'ChkAutoPrint
        '
        Me.ChkAutoPrint.AutoSize = True
        Me.ChkAutoPrint.DataBaseField = "AutoImprimir"
        Me.ChkAutoPrint.DataBaseValue = False
        Me.ChkAutoPrint.Location = New System.Drawing.Point(352, 126)
        Me.ChkAutoPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkAutoPrint.Name = "ChkAutoPrint"
        Me.ChkAutoPrint.Size = New System.Drawing.Size(178, 20)
        Me.ChkAutoPrint.TabIndex = 11
        Me.ChkAutoPrint.TabStop = False
        Me.ChkAutoPrint.Text = "Imprimir al grabar el ticket"
        Me.MainToolTip.SetToolTip(Me.ChkAutoPrint, "Si se marca esta casilla, cuando el ticket se grabe por primera vez," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "se imprime automátic" &
        "amente en la impresora por defecto.")
        Me.ChkAutoPrint.UseVisualStyleBackColor = True
        '
        'TbpContabilidad
        '
        Me.TbpContabilidad.BackColor = System.Drawing.SystemColors.Control
        Me.TbpContabilidad.Controls.Add(Me.LblFechaBloqueo)
        Me.TbpContabilidad.Controls.Add(Me.RbgApuntesNegativos)
        Me.TbpContabilidad.Controls.Add(Me.RbgContrapartidaRemesas)
        Me.TbpContabilidad.Controls.Add(Me.RbgFechaFactRecb)
        Me.TbpContabilidad.Location = New System.Drawing.Point(4, 25)
        Me.TbpContabilidad.Margin = New System.Windows.Forms.Padding(4)
        Me.TbpContabilidad.Name = "TbpContabilidad"
        Me.TbpContabilidad.Padding = New System.Windows.Forms.Padding(4)
        Me.TbpContabilidad.Size = New System.Drawing.Size(1306, 572)
        Me.TbpContabilidad.TabIndex = 2
        Me.TbpContabilidad.Text = "Opciones de Contabilidad"
        '
        'LblFechaBloqueo
        '
        Me.LblFechaBloqueo.Controls.Add(Me.TxtFechaBloqueo)
        Me.LblFechaBloqueo.Controls.Add(Me.Label3)
        Me.LblFechaBloqueo.Controls.Add(Me.ChkServidorPruebasSII)
        Me.LblFechaBloqueo.Controls.Add(Me.ChkIvaDiferido)
        Me.LblFechaBloqueo.Controls.Add(Me.TxtPgcChars)
        Me.LblFechaBloqueo.Controls.Add(Me.LblPgcChars)
        Me.LblFechaBloqueo.Location = New System.Drawing.Point(544, 23)
        Me.LblFechaBloqueo.Margin = New System.Windows.Forms.Padding(4)
        Me.LblFechaBloqueo.Name = "LblFechaBloqueo"
        Me.LblFechaBloqueo.Padding = New System.Windows.Forms.Padding(4)
        Me.LblFechaBloqueo.Size = New System.Drawing.Size(387, 153)
        Me.LblFechaBloqueo.TabIndex = 3
        Me.LblFechaBloqueo.TabStop = False
        Me.LblFechaBloqueo.Text = "Otras opciones"
        '
        'TxtFechaBloqueo
        '
        Me.TxtFechaBloqueo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaBloqueo.DataBaseField = "FechaBloqueoContabilidad"
        Me.TxtFechaBloqueo.DateValue = Nothing
        Me.TxtFechaBloqueo.DropDownHeight = 1
        Me.TxtFechaBloqueo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaBloqueo.IntegralHeight = False
        Me.TxtFechaBloqueo.Location = New System.Drawing.Point(217, 108)
        Me.TxtFechaBloqueo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFechaBloqueo.Name = "TxtFechaBloqueo"
        Me.TxtFechaBloqueo.Size = New System.Drawing.Size(160, 24)
        Me.TxtFechaBloqueo.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFechaBloqueo, "Si se rellena este campo, se impedirá la grabación de facturas y asientos contable" &
        "s en las fechas anteriores o iguales a la indicada.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 113)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(172, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Fecha de bloqueo contable"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkServidorPruebasSII
        '
        Me.ChkServidorPruebasSII.AutoSize = True
        Me.ChkServidorPruebasSII.DataBaseField = "ModoPruebasSII"
        Me.ChkServidorPruebasSII.DataBaseValue = False
        Me.ChkServidorPruebasSII.Location = New System.Drawing.Point(8, 52)
        Me.ChkServidorPruebasSII.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkServidorPruebasSII.Name = "ChkServidorPruebasSII"
        Me.ChkServidorPruebasSII.Size = New System.Drawing.Size(229, 20)
        Me.ChkServidorPruebasSII.TabIndex = 1
        Me.ChkServidorPruebasSII.Text = "Usar servidor de pruebas en el SII"
        Me.MainToolTip.SetToolTip(Me.ChkServidorPruebasSII, resources.GetString("ChkServidorPruebasSII.ToolTip"))
        Me.ChkServidorPruebasSII.UseVisualStyleBackColor = True
        '
        'ChkIvaDiferido
        '
        Me.ChkIvaDiferido.AutoSize = True
        Me.ChkIvaDiferido.DataBaseField = "IvaDiferido"
        Me.ChkIvaDiferido.DataBaseValue = False
        Me.ChkIvaDiferido.Location = New System.Drawing.Point(8, 23)
        Me.ChkIvaDiferido.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkIvaDiferido.Name = "ChkIvaDiferido"
        Me.ChkIvaDiferido.Size = New System.Drawing.Size(193, 20)
        Me.ChkIvaDiferido.TabIndex = 0
        Me.ChkIvaDiferido.Text = "IVA diferido a la importación"
        Me.ChkIvaDiferido.UseVisualStyleBackColor = True
        '
        'TxtPgcChars
        '
        Me.TxtPgcChars.BackColor = System.Drawing.Color.Empty
        Me.TxtPgcChars.DataBaseField = "PgcChars"
        Me.TxtPgcChars.DataBaseValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TxtPgcChars.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPgcChars.Location = New System.Drawing.Point(297, 76)
        Me.TxtPgcChars.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPgcChars.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TxtPgcChars.Minimum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TxtPgcChars.Name = "TxtPgcChars"
        Me.TxtPgcChars.Size = New System.Drawing.Size(81, 22)
        Me.TxtPgcChars.TabIndex = 3
        Me.TxtPgcChars.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPgcChars, "Cantidad de caracteres que se usará para los códigos de artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este campo no s" &
        "e puede cambiar si ya se han dado de alta artículos.")
        Me.TxtPgcChars.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'LblPgcChars
        '
        Me.LblPgcChars.BackColor = System.Drawing.SystemColors.Control
        Me.LblPgcChars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPgcChars.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPgcChars.Location = New System.Drawing.Point(9, 76)
        Me.LblPgcChars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPgcChars.Name = "LblPgcChars"
        Me.LblPgcChars.Size = New System.Drawing.Size(280, 25)
        Me.LblPgcChars.TabIndex = 2
        Me.LblPgcChars.Text = "Longitud máxima de las cuentas contables"
        Me.LblPgcChars.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RbgApuntesNegativos
        '
        Me.RbgApuntesNegativos.DataBaseField = "ApuntesNegativos"
        RadioBoxGroupItem34.Enabled = True
        RadioBoxGroupItem34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem34.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem34.Text = "Se pasan a positivos, pero se intercambian entre el debe y el haber"
        RadioBoxGroupItem35.Enabled = True
        RadioBoxGroupItem35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem35.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem35.Text = "Permanecen como negativos donde les corresponda"
        Me.RbgApuntesNegativos.Items.Add(RadioBoxGroupItem34)
        Me.RbgApuntesNegativos.Items.Add(RadioBoxGroupItem35)
        Me.RbgApuntesNegativos.Location = New System.Drawing.Point(11, 238)
        Me.RbgApuntesNegativos.Margin = New System.Windows.Forms.Padding(4)
        Me.RbgApuntesNegativos.Name = "RbgApuntesNegativos"
        Me.RbgApuntesNegativos.SelectedIndex = -1
        Me.RbgApuntesNegativos.Size = New System.Drawing.Size(525, 87)
        Me.RbgApuntesNegativos.TabIndex = 2
        Me.RbgApuntesNegativos.Text = "En contabilización automática, los valores negativos:"
        Me.MainToolTip.SetToolTip(Me.RbgApuntesNegativos, resources.GetString("RbgApuntesNegativos.ToolTip"))
        '
        'RbgContrapartidaRemesas
        '
        Me.RbgContrapartidaRemesas.DataBaseField = "TipoCtaRemesas"
        RadioBoxGroupItem36.Enabled = True
        RadioBoxGroupItem36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem36.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem36.Text = "La cuenta de tesorería del banco"
        RadioBoxGroupItem37.Enabled = True
        RadioBoxGroupItem37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem37.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem37.Text = "Cuenta de riesgo única (Definir en ctas. contabilidad)"
        RadioBoxGroupItem38.Enabled = True
        RadioBoxGroupItem38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem38.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem38.Text = "Cuenta de riesgo específica para cada cliente (Definir en ficha de cliente)"
        Me.RbgContrapartidaRemesas.Items.Add(RadioBoxGroupItem36)
        Me.RbgContrapartidaRemesas.Items.Add(RadioBoxGroupItem37)
        Me.RbgContrapartidaRemesas.Items.Add(RadioBoxGroupItem38)
        Me.RbgContrapartidaRemesas.Location = New System.Drawing.Point(11, 118)
        Me.RbgContrapartidaRemesas.Margin = New System.Windows.Forms.Padding(4)
        Me.RbgContrapartidaRemesas.Name = "RbgContrapartidaRemesas"
        Me.RbgContrapartidaRemesas.SelectedIndex = -1
        Me.RbgContrapartidaRemesas.Size = New System.Drawing.Size(525, 112)
        Me.RbgContrapartidaRemesas.TabIndex = 1
        Me.RbgContrapartidaRemesas.Text = "Al contabilizar las remesas, usar como contrapartida de cliente:"
        Me.MainToolTip.SetToolTip(Me.RbgContrapartidaRemesas, "Indica el tipo de contrapartida que se empleará para insertar el pago de los clie" &
        "ntes.")
        '
        'RbgFechaFactRecb
        '
        Me.RbgFechaFactRecb.DataBaseField = "CopiaFechasFactRecb"
        RadioBoxGroupItem39.Enabled = True
        RadioBoxGroupItem39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem39.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem39.Text = "No hacer nada. Siempre usar la fecha actual como valor por defecto"
        RadioBoxGroupItem40.Enabled = True
        RadioBoxGroupItem40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem40.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem40.Text = "Actualizar la fecha valor y la fecha contable con la nueva fecha de factura"
        Me.RbgFechaFactRecb.Items.Add(RadioBoxGroupItem39)
        Me.RbgFechaFactRecb.Items.Add(RadioBoxGroupItem40)
        Me.RbgFechaFactRecb.Location = New System.Drawing.Point(11, 23)
        Me.RbgFechaFactRecb.Margin = New System.Windows.Forms.Padding(4)
        Me.RbgFechaFactRecb.Name = "RbgFechaFactRecb"
        Me.RbgFechaFactRecb.SelectedIndex = -1
        Me.RbgFechaFactRecb.Size = New System.Drawing.Size(525, 87)
        Me.RbgFechaFactRecb.TabIndex = 0
        Me.RbgFechaFactRecb.Text = "Al cambiar la fecha de una factura recibida:"
        Me.MainToolTip.SetToolTip(Me.RbgFechaFactRecb, "Indica la forma en la que se rellenan las fechas de operación y contable cuando e" &
        "l usuario cambia la fecha de la factura recibida.")
        '
        'TbpCuentasCont
        '
        Me.TbpCuentasCont.BackColor = System.Drawing.SystemColors.Control
        Me.TbpCuentasCont.Controls.Add(Me.TlpCuentasContables)
        Me.TbpCuentasCont.Location = New System.Drawing.Point(4, 25)
        Me.TbpCuentasCont.Margin = New System.Windows.Forms.Padding(4)
        Me.TbpCuentasCont.Name = "TbpCuentasCont"
        Me.TbpCuentasCont.Padding = New System.Windows.Forms.Padding(4)
        Me.TbpCuentasCont.Size = New System.Drawing.Size(1306, 572)
        Me.TbpCuentasCont.TabIndex = 3
        Me.TbpCuentasCont.Text = "Cuentas Contabilidad"
        '
        'TlpCuentasContables
        '
        Me.TlpCuentasContables.ColumnCount = 7
        Me.TlpCuentasContables.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TlpCuentasContables.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TlpCuentasContables.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpCuentasContables.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpCuentasContables.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TlpCuentasContables.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpCuentasContables.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaVentasRectificativas, 3, 14)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaVentasRectificativas, 6, 14)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaVentasRectificativas, 5, 14)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaVentasRectificativas, 4, 14)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaCompras, 1, 1)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaCompras, 3, 1)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaCompras, 2, 1)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaIvaCompras, 1, 2)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaReqCompras, 1, 3)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaIvaCompras, 2, 2)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaReqCompras, 2, 3)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaIvaCompras, 3, 2)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaReqCompras, 3, 3)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaReqVentas, 6, 3)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaIvaVentas, 6, 2)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaVentas, 6, 1)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaVentas, 5, 1)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaIvaVentas, 5, 2)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaReqVentas, 5, 3)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaVentas, 4, 1)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaIvaVentas, 4, 2)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaReqVentas, 4, 3)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaDtoPpCompras, 3, 5)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaDtoPpCompras, 2, 5)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaDtoPpCompras, 1, 5)
        Me.TlpCuentasContables.Controls.Add(Me.LblCuentasCompras, 1, 0)
        Me.TlpCuentasContables.Controls.Add(Me.LblCuentasVentas, 4, 0)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaRetencionesCompras, 1, 6)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaIRPFCompras, 1, 7)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaPortesCompras, 1, 8)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaDtoPpVentas, 4, 5)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaRetencionesVentas, 4, 6)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaIRPFVentas, 4, 7)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaPortesVentas, 4, 8)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaRetencionesCompras, 2, 6)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaIRPFCompras, 2, 7)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaPortesCompras, 2, 8)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaDtoPpVentas, 5, 5)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaRetencionesVentas, 5, 6)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaIRPFVentas, 5, 7)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaPortesVentas, 5, 8)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaRetencionesCompras, 3, 6)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaIRPFCompras, 3, 7)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaPortesCompras, 3, 8)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaPortesVentas, 6, 8)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaIRPFVentas, 6, 7)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaRetencionesVentas, 6, 6)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaDtoPpVentas, 6, 5)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaRappelCompras, 1, 9)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaSuplidosCompras, 1, 10)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaIvaNoDeducible, 1, 11)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaRappelVentas, 4, 9)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaSuplidosVentas, 4, 10)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaRappelCompras, 3, 9)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaSuplidosCompras, 3, 10)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaIvaNoDeducible, 3, 11)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaRappelVentas, 6, 9)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaSuplidosVentas, 6, 10)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaRappelCompras, 2, 9)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaSuplidosCompras, 2, 10)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaIvaNoDeducible, 2, 11)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaRappelVentas, 5, 9)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaSuplidosVentas, 5, 10)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaBaseImponible, 0, 1)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaIva, 0, 2)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaReq, 0, 3)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaDtoPp, 0, 5)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaRetenciones, 0, 6)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaIRPF, 0, 7)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaPortes, 0, 8)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaIVANoDeducible, 0, 11)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaSuplidos, 0, 10)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaRappels, 0, 9)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaAranceles, 0, 12)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaAranceles, 1, 12)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaAranceles, 2, 12)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaAranceles, 3, 12)
        Me.TlpCuentasContables.Controls.Add(Me.LblTitulosCuentasCont, 0, 0)
        Me.TlpCuentasContables.Controls.Add(Me.LblExportConta, 0, 15)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaRemesas, 4, 13)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaRemesas, 5, 13)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaRemesas, 6, 13)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaRemesas, 3, 13)
        Me.TlpCuentasContables.Controls.Add(Me.PnExportConta, 0, 16)
        Me.TlpCuentasContables.Controls.Add(Me.LblCtaISP, 0, 4)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaISPCompras, 1, 4)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaISPCompras, 3, 4)
        Me.TlpCuentasContables.Controls.Add(Me.TxtCtaISPVentas, 4, 4)
        Me.TlpCuentasContables.Controls.Add(Me.TxtNombreCtaISPVentas, 6, 4)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaISPCompras, 2, 4)
        Me.TlpCuentasContables.Controls.Add(Me.CmdCtaISPVentas, 5, 4)
        Me.TlpCuentasContables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpCuentasContables.Location = New System.Drawing.Point(4, 4)
        Me.TlpCuentasContables.Margin = New System.Windows.Forms.Padding(4)
        Me.TlpCuentasContables.Name = "TlpCuentasContables"
        Me.TlpCuentasContables.RowCount = 17
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCuentasContables.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpCuentasContables.Size = New System.Drawing.Size(1298, 564)
        Me.TlpCuentasContables.TabIndex = 0
        '
        'LblCtaVentasRectificativas
        '
        Me.LblCtaVentasRectificativas.AutoSize = True
        Me.LblCtaVentasRectificativas.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaVentasRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaVentasRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaVentasRectificativas.Location = New System.Drawing.Point(302, 454)
        Me.LblCtaVentasRectificativas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCtaVentasRectificativas.Name = "LblCtaVentasRectificativas"
        Me.LblCtaVentasRectificativas.Size = New System.Drawing.Size(409, 33)
        Me.LblCtaVentasRectificativas.TabIndex = 85
        Me.LblCtaVentasRectificativas.Text = "Cuenta Ventas Rectificativas"
        Me.LblCtaVentasRectificativas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCtaVentasRectificativas.ThemeEnabled = False
        '
        'CmdCtaVentasRectificativas
        '
        Me.CmdCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaVentasRectificativas.Image = CType(resources.GetObject("CmdCtaVentasRectificativas.Image"), System.Drawing.Image)
        Me.CmdCtaVentasRectificativas.Location = New System.Drawing.Point(849, 458)
        Me.CmdCtaVentasRectificativas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaVentasRectificativas.Name = "CmdCtaVentasRectificativas"
        Me.CmdCtaVentasRectificativas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaVentasRectificativas.TabIndex = 87
        Me.CmdCtaVentasRectificativas.TextBox = Me.TxtCtaVentasRectificativas
        '
        'TxtCtaVentasRectificativas
        '
        Me.TxtCtaVentasRectificativas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaVentasRectificativas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaVentasRectificativas.DataBaseField = "CtaVentasRectificativas"
        Me.TxtCtaVentasRectificativas.DataBaseValue = ""
        Me.TxtCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaVentasRectificativas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaVentasRectificativas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaVentasRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaVentasRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaVentasRectificativas.Location = New System.Drawing.Point(719, 458)
        Me.TxtCtaVentasRectificativas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaVentasRectificativas.MaxLength = 0
        Me.TxtCtaVentasRectificativas.Name = "TxtCtaVentasRectificativas"
        Me.TxtCtaVentasRectificativas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation17.FieldName = "Nombre"
        FieldRelation17.RelatedControl = Me.TxtNombreCtaVentasRectificativas
        Me.TxtCtaVentasRectificativas.RelatedFields.Add(FieldRelation17)
        Me.TxtCtaVentasRectificativas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaVentasRectificativas.RelatedTable = Me.TPgc
        Me.TxtCtaVentasRectificativas.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaVentasRectificativas.TabIndex = 86
        Me.TxtCtaVentasRectificativas.Tag = "7"
        Me.MainToolTip.SetToolTip(Me.TxtCtaVentasRectificativas, "Cuenta contable de ventas  que se usará para el registro de la base de facturas e" &
        "mitidas Rectificativas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.QuickMaxRegisters = CType(30, Short)
        Me.TPgc.TableName = "PGC"
        '
        'TxtCtaCompras
        '
        Me.TxtCtaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaCompras.DataBaseField = "CtaCompras"
        Me.TxtCtaCompras.DataBaseValue = ""
        Me.TxtCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaCompras.Location = New System.Drawing.Point(137, 29)
        Me.TxtCtaCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaCompras.MaxLength = 0
        Me.TxtCtaCompras.Name = "TxtCtaCompras"
        Me.TxtCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation18.FieldName = "Nombre"
        FieldRelation18.RelatedControl = Me.TxtNombreCtaCompras
        Me.TxtCtaCompras.RelatedFields.Add(FieldRelation18)
        Me.TxtCtaCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaCompras.RelatedTable = Me.TPgc
        Me.TxtCtaCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaCompras.TabIndex = 4
        Me.TxtCtaCompras.Tag = "60"
        Me.MainToolTip.SetToolTip(Me.TxtCtaCompras, "Cuenta contable de compras que se usará para el registro de la base de facturas re" &
        "cibidas")
        '
        'CmdCtaCompras
        '
        Me.CmdCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaCompras.Image = CType(resources.GetObject("CmdCtaCompras.Image"), System.Drawing.Image)
        Me.CmdCtaCompras.Location = New System.Drawing.Point(267, 29)
        Me.CmdCtaCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaCompras.Name = "CmdCtaCompras"
        Me.CmdCtaCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaCompras.TabIndex = 5
        Me.CmdCtaCompras.Text = "SearchButton1"
        Me.CmdCtaCompras.TextBox = Me.TxtCtaCompras
        '
        'TxtCtaIvaCompras
        '
        Me.TxtCtaIvaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaIvaCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaIvaCompras.DataBaseField = "CtaIVACompras"
        Me.TxtCtaIvaCompras.DataBaseValue = ""
        Me.TxtCtaIvaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaIvaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaIvaCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaIvaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaIvaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaIvaCompras.Location = New System.Drawing.Point(137, 62)
        Me.TxtCtaIvaCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaIvaCompras.MaxLength = 0
        Me.TxtCtaIvaCompras.Name = "TxtCtaIvaCompras"
        Me.TxtCtaIvaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation19.FieldName = "Nombre"
        FieldRelation19.RelatedControl = Me.TxtNombreCtaIvaCompras
        Me.TxtCtaIvaCompras.RelatedFields.Add(FieldRelation19)
        Me.TxtCtaIvaCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaIvaCompras.RelatedTable = Me.TPgc
        Me.TxtCtaIvaCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaIvaCompras.TabIndex = 11
        Me.TxtCtaIvaCompras.Tag = "472"
        Me.MainToolTip.SetToolTip(Me.TxtCtaIvaCompras, "Cuenta contable de IVA Soportado  que se usará para el registro del IVA de factur" &
        "as recibidas")
        '
        'TxtCtaReqCompras
        '
        Me.TxtCtaReqCompras.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaReqCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaReqCompras.DataBaseField = "CtaReqCompras"
        Me.TxtCtaReqCompras.DataBaseValue = ""
        Me.TxtCtaReqCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaReqCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaReqCompras.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaReqCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaReqCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaReqCompras.Location = New System.Drawing.Point(137, 95)
        Me.TxtCtaReqCompras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaReqCompras.MaxLength = 0
        Me.TxtCtaReqCompras.Name = "TxtCtaReqCompras"
        Me.TxtCtaReqCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation20.FieldName = "Nombre"
        FieldRelation20.RelatedControl = Me.TxtNombreCtaReqCompras
        Me.TxtCtaReqCompras.RelatedFields.Add(FieldRelation20)
        Me.TxtCtaReqCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaReqCompras.RelatedTable = Me.TPgc
        Me.TxtCtaReqCompras.Size = New System.Drawing.Size(125, 22)
        Me.TxtCtaReqCompras.TabIndex = 18
        Me.TxtCtaReqCompras.Tag = "472"
        Me.MainToolTip.SetToolTip(Me.TxtCtaReqCompras, "Cuenta contable por defecto para el Recargo de Equivalencia de las Facturas Recib" &
        "idas")
        '
        'CmdCtaIvaCompras
        '
        Me.CmdCtaIvaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaIvaCompras.Image = CType(resources.GetObject("CmdCtaIvaCompras.Image"), System.Drawing.Image)
        Me.CmdCtaIvaCompras.Location = New System.Drawing.Point(267, 62)
        Me.CmdCtaIvaCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaIvaCompras.Name = "CmdCtaIvaCompras"
        Me.CmdCtaIvaCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaIvaCompras.TabIndex = 12
        Me.CmdCtaIvaCompras.Text = "SearchButton1"
        Me.CmdCtaIvaCompras.TextBox = Me.TxtCtaIvaCompras
        '
        'CmdCtaReqCompras
        '
        Me.CmdCtaReqCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaReqCompras.Image = CType(resources.GetObject("CmdCtaReqCompras.Image"), System.Drawing.Image)
        Me.CmdCtaReqCompras.Location = New System.Drawing.Point(267, 95)
        Me.CmdCtaReqCompras.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaReqCompras.Name = "CmdCtaReqCompras"
        Me.CmdCtaReqCompras.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaReqCompras.TabIndex = 19
        Me.CmdCtaReqCompras.Text = "SearchButton1"
        Me.CmdCtaReqCompras.TextBox = Me.TxtCtaReqCompras
        '
        'CmdCtaVentas
        '
        Me.CmdCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCtaVentas.Image = CType(resources.GetObject("CmdCtaVentas.Image"), System.Drawing.Image)
        Me.CmdCtaVentas.Location = New System.Drawing.Point(849, 29)
        Me.CmdCtaVentas.Margin = New System.Windows.Forms.Padding(1, 4, 4, 6)
        Me.CmdCtaVentas.Name = "CmdCtaVentas"
        Me.CmdCtaVentas.Size = New System.Drawing.Size(27, 23)
        Me.CmdCtaVentas.TabIndex = 8
        Me.CmdCtaVentas.Text = "SearchButton1"
        Me.CmdCtaVentas.TextBox = Me.TxtCtaVentas
        '
        'TxtCtaVentas
        '
        Me.TxtCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaVentas.DataBaseField = "CtaVentas"
        Me.TxtCtaVentas.DataBaseValue = ""
        Me.TxtCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaVentas.Location = New System.Drawing.Point(719, 29)
        Me.TxtCtaVentas.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCtaVentas.MaxLength = 0
        Me.TxtCtaVentas.Name = "TxtCtaVentas"
        Me.TxtCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation21.FieldName = "Nombre"
        FieldRelation21.RelatedControl = Me.TxtNombreCtaVentas
        Me.TxtCtaVentas.RelatedFields.Add(FieldRelation21)
    End Sub
End Class
End Namespace
