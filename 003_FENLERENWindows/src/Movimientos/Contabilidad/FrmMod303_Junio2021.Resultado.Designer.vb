Namespace Movimientos.Contabilidad
Partial Class FrmMod303_Junio2021
    Inherits Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMod303))
        Me.TxtCasilla71.MaxLength = 16
        Me.TxtCasilla71.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla71.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla71.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla71.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla71.Name = "TxtCasilla71"
        Me.TxtCasilla71.ReadOnly = True
        Me.TxtCasilla71.ReadOnlyBackColor = System.Drawing.Color.LightSteelBlue
        Me.TxtCasilla71.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla71.TabIndex = 35
        Me.TxtCasilla71.TabStop = False
        Me.TxtCasilla71.Text = "0,00"
        Me.TxtCasilla71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla71.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla68
        '
        Me.TxtCasilla68.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla68.DataBaseField = "Casilla68"
        Me.TxtCasilla68.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla68.Decimals = CType(2, Byte)
        Me.TxtCasilla68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla68.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla68.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla68.Location = New System.Drawing.Point(590, 200)
        Me.TxtCasilla68.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla68.MaxLength = 16
        Me.TxtCasilla68.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla68.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla68.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla68.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla68.Name = "TxtCasilla68"
        Me.TxtCasilla68.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla68.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla68.TabIndex = 26
        Me.TxtCasilla68.Text = "0,00"
        Me.TxtCasilla68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla68.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla64
        '
        Me.TxtCasilla64.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla64.DataBaseField = ""
        Me.TxtCasilla64.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla64.Decimals = CType(2, Byte)
        Me.TxtCasilla64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla64.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla64.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla64.Location = New System.Drawing.Point(590, 60)
        Me.TxtCasilla64.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla64.MaxLength = 16
        Me.TxtCasilla64.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla64.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla64.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla64.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla64.Name = "TxtCasilla64"
        Me.TxtCasilla64.ReadOnly = True
        Me.TxtCasilla64.ReadOnlyBackColor = System.Drawing.Color.Thistle
        Me.TxtCasilla64.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla64.TabIndex = 6
        Me.TxtCasilla64.TabStop = False
        Me.TxtCasilla64.Text = "0,00"
        Me.TxtCasilla64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla64.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla76
        '
        Me.TxtCasilla76.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla76.DataBaseField = "Casilla76"
        Me.TxtCasilla76.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla76.Decimals = CType(2, Byte)
        Me.TxtCasilla76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla76.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla76.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla76.Location = New System.Drawing.Point(590, 40)
        Me.TxtCasilla76.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla76.MaxLength = 16
        Me.TxtCasilla76.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla76.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla76.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla76.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla76.Name = "TxtCasilla76"
        Me.TxtCasilla76.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla76.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla76.TabIndex = 3
        Me.TxtCasilla76.Text = "0,00"
        Me.TxtCasilla76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla76.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla68
        '
        Me.LblCasilla68.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla68.Location = New System.Drawing.Point(560, 200)
        Me.LblCasilla68.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla68.Name = "LblCasilla68"
        Me.LblCasilla68.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla68.TabIndex = 25
        Me.LblCasilla68.Text = "68"
        Me.LblCasilla68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla64
        '
        Me.LblCasilla64.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla64.Location = New System.Drawing.Point(560, 60)
        Me.LblCasilla64.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla64.Name = "LblCasilla64"
        Me.LblCasilla64.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla64.TabIndex = 5
        Me.LblCasilla64.Text = "64"
        Me.LblCasilla64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla77
        '
        Me.TxtCasilla77.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla77.DataBaseField = "Casilla77"
        Me.TxtCasilla77.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla77.Decimals = CType(2, Byte)
        Me.TxtCasilla77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla77.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla77.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla77.Location = New System.Drawing.Point(590, 100)
        Me.TxtCasilla77.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla77.MaxLength = 16
        Me.TxtCasilla77.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla77.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla77.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla77.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla77.Name = "TxtCasilla77"
        Me.TxtCasilla77.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla77.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla77.TabIndex = 14
        Me.TxtCasilla77.Text = "0,00"
        Me.TxtCasilla77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla77.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla77
        '
        Me.LblCasilla77.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla77.Location = New System.Drawing.Point(560, 100)
        Me.LblCasilla77.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla77.Name = "LblCasilla77"
        Me.LblCasilla77.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla77.TabIndex = 13
        Me.LblCasilla77.Text = "77"
        Me.LblCasilla77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla76
        '
        Me.LblCasilla76.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla76.Location = New System.Drawing.Point(560, 40)
        Me.LblCasilla76.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla76.Name = "LblCasilla76"
        Me.LblCasilla76.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla76.TabIndex = 2
        Me.LblCasilla76.Text = "76"
        Me.LblCasilla76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitulo76
        '
        Me.LblTitulo76.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo76, 3)
        Me.LblTitulo76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo76.Location = New System.Drawing.Point(13, 40)
        Me.LblTitulo76.Name = "LblTitulo76"
        Me.LblTitulo76.Size = New System.Drawing.Size(544, 20)
        Me.LblTitulo76.TabIndex = 1
        Me.LblTitulo76.Text = "Regularización cuotas art. 80.Cinco.5ª LIVA"
        Me.LblTitulo76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCasilla66
        '
        Me.TxtCasilla66.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla66.DataBaseField = "Casilla66"
        Me.TxtCasilla66.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla66.Decimals = CType(2, Byte)
        Me.TxtCasilla66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla66.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla66.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla66.Location = New System.Drawing.Point(590, 80)
        Me.TxtCasilla66.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla66.MaxLength = 16
        Me.TxtCasilla66.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla66.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla66.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla66.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla66.Name = "TxtCasilla66"
        Me.TxtCasilla66.ReadOnly = True
        Me.TxtCasilla66.ReadOnlyBackColor = System.Drawing.Color.Thistle
        Me.TxtCasilla66.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla66.TabIndex = 11
        Me.TxtCasilla66.TabStop = False
        Me.TxtCasilla66.Text = "0,00"
        Me.TxtCasilla66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla66.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla66
        '
        Me.LblCasilla66.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla66.Location = New System.Drawing.Point(560, 80)
        Me.LblCasilla66.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla66.Name = "LblCasilla66"
        Me.LblCasilla66.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla66.TabIndex = 10
        Me.LblCasilla66.Text = "66"
        Me.LblCasilla66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitulo70
        '
        Me.LblTitulo70.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo70, 3)
        Me.LblTitulo70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo70.Location = New System.Drawing.Point(10, 260)
        Me.LblTitulo70.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblTitulo70.Name = "LblTitulo70"
        Me.TlpResultado.SetRowSpan(Me.LblTitulo70, 3)
        Me.LblTitulo70.Size = New System.Drawing.Size(547, 40)
        Me.LblTitulo70.TabIndex = 30
        Me.LblTitulo70.Text = "A deducir (exclusivamente en caso de autoliquidación complementaria):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resultado de la anterior o anteriores declaraciones del mismo concep" &
    "to,ejercicio y período"
        Me.LblTitulo70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo69
        '
        Me.LblTitulo69.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo69, 3)
        Me.LblTitulo69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo69.Location = New System.Drawing.Point(13, 240)
        Me.LblTitulo69.Name = "LblTitulo69"
        Me.LblTitulo69.Size = New System.Drawing.Size(544, 20)
        Me.LblTitulo69.TabIndex = 27
        Me.LblTitulo69.Text = "Resultado (66 + 77 - 78 + 68)"
        Me.LblTitulo69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCasilla65
        '
        Me.TxtCasilla65.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla65.DataBaseField = "Casilla65"
        Me.TxtCasilla65.DataBaseValue = New Decimal(New Integer() {10000, 0, 0, 131072})
        Me.TxtCasilla65.Decimals = CType(2, Byte)
        Me.TxtCasilla65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla65.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla65.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla65.Location = New System.Drawing.Point(510, 80)
        Me.TxtCasilla65.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla65.MaxLength = 5
        Me.TxtCasilla65.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCasilla65.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtCasilla65.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla65.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla65.Name = "TxtCasilla65"
        Me.TxtCasilla65.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla65.Size = New System.Drawing.Size(50, 20)
        Me.TxtCasilla65.TabIndex = 9
        Me.TxtCasilla65.Text = "100,00"
        Me.TxtCasilla65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla65.Value = New Decimal(New Integer() {10000, 0, 0, 131072})
        '
        'LblCasilla65
        '
        Me.LblCasilla65.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla65.Location = New System.Drawing.Point(480, 80)
        Me.LblCasilla65.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla65.Name = "LblCasilla65"
        Me.LblCasilla65.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla65.TabIndex = 8
        Me.LblCasilla65.Text = "65"
        Me.LblCasilla65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla78
        '
        Me.LblCasilla78.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla78.Location = New System.Drawing.Point(560, 140)
        Me.LblCasilla78.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla78.Name = "LblCasilla78"
        Me.LblCasilla78.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla78.TabIndex = 19
        Me.LblCasilla78.Text = "78"
        Me.LblCasilla78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla78
        '
        Me.TxtCasilla78.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla78.DataBaseField = "Casilla78"
        Me.TxtCasilla78.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla78.Decimals = CType(2, Byte)
        Me.TxtCasilla78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla78.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla78.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla78.Location = New System.Drawing.Point(590, 140)
        Me.TxtCasilla78.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla78.MaxLength = 16
        Me.TxtCasilla78.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla78.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla78.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla78.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla78.Name = "TxtCasilla78"
        Me.TxtCasilla78.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla78.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla78.TabIndex = 20
        Me.TxtCasilla78.Text = "0,00"
        Me.TxtCasilla78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla78.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla69
        '
        Me.LblCasilla69.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla69.Location = New System.Drawing.Point(560, 240)
        Me.LblCasilla69.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla69.Name = "LblCasilla69"
        Me.LblCasilla69.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla69.TabIndex = 28
        Me.LblCasilla69.Text = "69"
        Me.LblCasilla69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla69
        '
        Me.TxtCasilla69.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla69.DataBaseField = ""
        Me.TxtCasilla69.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla69.Decimals = CType(2, Byte)
        Me.TxtCasilla69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla69.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla69.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla69.Location = New System.Drawing.Point(590, 240)
        Me.TxtCasilla69.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla69.MaxLength = 16
        Me.TxtCasilla69.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla69.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla69.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla69.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla69.Name = "TxtCasilla69"
        Me.TxtCasilla69.ReadOnly = True
        Me.TxtCasilla69.ReadOnlyBackColor = System.Drawing.Color.Thistle
        Me.TxtCasilla69.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla69.TabIndex = 29
        Me.TxtCasilla69.TabStop = False
        Me.TxtCasilla69.Text = "0,00"
        Me.TxtCasilla69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla69.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla70
        '
        Me.LblCasilla70.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla70.Location = New System.Drawing.Point(560, 270)
        Me.LblCasilla70.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla70.Name = "LblCasilla70"
        Me.LblCasilla70.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla70.TabIndex = 31
        Me.LblCasilla70.Text = "70"
        Me.LblCasilla70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla70
        '
        Me.TxtCasilla70.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla70.DataBaseField = "Casilla70"
        Me.TxtCasilla70.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla70.Decimals = CType(2, Byte)
        Me.TxtCasilla70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla70.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla70.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla70.Location = New System.Drawing.Point(590, 270)
        Me.TxtCasilla70.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla70.MaxLength = 16
        Me.TxtCasilla70.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla70.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla70.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla70.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla70.Name = "TxtCasilla70"
        Me.TxtCasilla70.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla70.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla70.TabIndex = 32
        Me.TxtCasilla70.Text = "0,00"
        Me.TxtCasilla70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla70.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla71
        '
        Me.LblCasilla71.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla71.Location = New System.Drawing.Point(560, 300)
        Me.LblCasilla71.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla71.Name = "LblCasilla71"
        Me.LblCasilla71.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla71.TabIndex = 34
        Me.LblCasilla71.Text = "71"
        Me.LblCasilla71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitulo64
        '
        Me.LblTitulo64.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo64, 3)
        Me.LblTitulo64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo64.Location = New System.Drawing.Point(13, 60)
        Me.LblTitulo64.Name = "LblTitulo64"
        Me.LblTitulo64.Size = New System.Drawing.Size(544, 20)
        Me.LblTitulo64.TabIndex = 4
        Me.LblTitulo64.Text = "Suma de resultados (46 + 76)"
        Me.LblTitulo64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo65
        '
        Me.LblTitulo65.AutoSize = True
        Me.LblTitulo65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo65.Location = New System.Drawing.Point(13, 80)
        Me.LblTitulo65.Name = "LblTitulo65"
        Me.LblTitulo65.Size = New System.Drawing.Size(464, 20)
        Me.LblTitulo65.TabIndex = 7
        Me.LblTitulo65.Text = "Atribuible a la Administración del Estado"
        Me.LblTitulo65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo77
        '
        Me.LblTitulo77.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo77, 3)
        Me.LblTitulo77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo77.Location = New System.Drawing.Point(13, 100)
        Me.LblTitulo77.Name = "LblTitulo77"
        Me.LblTitulo77.Size = New System.Drawing.Size(544, 20)
        Me.LblTitulo77.TabIndex = 12
        Me.LblTitulo77.Text = "IVA a la importación liquidado por la Aduana pendiente de ingreso"
        Me.LblTitulo77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo78
        '
        Me.LblTitulo78.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo78, 3)
        Me.LblTitulo78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo78.Location = New System.Drawing.Point(13, 140)
        Me.LblTitulo78.Name = "LblTitulo78"
        Me.LblTitulo78.Size = New System.Drawing.Size(544, 20)
        Me.LblTitulo78.TabIndex = 18
        Me.LblTitulo78.Text = "Cuotas a compensar de periodos anteriores aplicadas en este periodo"
        Me.LblTitulo78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo68
        '
        Me.LblTitulo68.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo68, 3)
        Me.LblTitulo68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo68.Location = New System.Drawing.Point(13, 180)
        Me.LblTitulo68.Name = "LblTitulo68"
        Me.TlpResultado.SetRowSpan(Me.LblTitulo68, 3)
        Me.LblTitulo68.Size = New System.Drawing.Size(544, 60)
        Me.LblTitulo68.TabIndex = 24
        Me.LblTitulo68.Text = "Exclusivamente para sujetos pasivos que tributan conjunta mente a la " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Administració" &
    "n del Estado y a las Diputaciones Forales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resultado de la r" &
    "egularización anual"
        Me.LblTitulo68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo71
        '
        Me.LblTitulo71.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo71, 3)
        Me.LblTitulo71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo71.ForeColor = System.Drawing.Color.DarkRed
        Me.LblTitulo71.Location = New System.Drawing.Point(13, 300)
        Me.LblTitulo71.Name = "LblTitulo71"
        Me.LblTitulo71.Size = New System.Drawing.Size(544, 20)
        Me.LblTitulo71.TabIndex = 33
        Me.LblTitulo71.Text = "Resultado de la liquidación (69 - 70)"
        Me.LblTitulo71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCasilla110
        '
        Me.TxtCasilla110.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla110.DataBaseField = "Casilla110"
        Me.TxtCasilla110.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla110.Decimals = CType(2, Byte)
        Me.TxtCasilla110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla110.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla110.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla110.Location = New System.Drawing.Point(590, 120)
        Me.TxtCasilla110.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla110.MaxLength = 16
        Me.TxtCasilla110.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla110.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla110.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla110.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla110.Name = "TxtCasilla110"
        Me.TxtCasilla110.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla110.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla110.TabIndex = 17
        Me.TxtCasilla110.Text = "0,00"
        Me.TxtCasilla110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla110.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla110
        '
        Me.LblCasilla110.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla110.Location = New System.Drawing.Point(560, 120)
        Me.LblCasilla110.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla110.Name = "LblCasilla110"
        Me.LblCasilla110.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla110.TabIndex = 16
        Me.LblCasilla110.Text = "110"
        Me.LblCasilla110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla87
        '
        Me.LblCasilla87.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla87.Location = New System.Drawing.Point(560, 160)
        Me.LblCasilla87.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla87.Name = "LblCasilla87"
        Me.LblCasilla87.Size = New System.Drawing.Size(30, 20)
        Me.LblCasilla87.TabIndex = 22
        Me.LblCasilla87.Text = "87"
        Me.LblCasilla87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitulo110
        '
        Me.LblTitulo110.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo110, 3)
        Me.LblTitulo110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo110.Location = New System.Drawing.Point(13, 120)
        Me.LblTitulo110.Name = "LblTitulo110"
        Me.LblTitulo110.Size = New System.Drawing.Size(544, 20)
        Me.LblTitulo110.TabIndex = 15
        Me.LblTitulo110.Text = "Cuotas a compensar pendientes de periodos anteriores"
        Me.LblTitulo110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo87
        '
        Me.LblTitulo87.AutoSize = True
        Me.TlpResultado.SetColumnSpan(Me.LblTitulo87, 3)
        Me.LblTitulo87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo87.Location = New System.Drawing.Point(13, 160)
        Me.LblTitulo87.Name = "LblTitulo87"
        Me.LblTitulo87.Size = New System.Drawing.Size(544, 20)
        Me.LblTitulo87.TabIndex = 21
        Me.LblTitulo87.Text = "Cuotas a compensar de periodos previos pendientes para periodos posteriores (110 " &
    "- 78)"
        Me.LblTitulo87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCasilla87
        '
        Me.TxtCasilla87.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla87.DataBaseField = ""
        Me.TxtCasilla87.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla87.Decimals = CType(2, Byte)
        Me.TxtCasilla87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla87.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla87.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla87.Location = New System.Drawing.Point(590, 160)
        Me.TxtCasilla87.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla87.MaxLength = 16
        Me.TxtCasilla87.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla87.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla87.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla87.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla87.Name = "TxtCasilla87"
        Me.TxtCasilla87.ReadOnly = True
        Me.TxtCasilla87.ReadOnlyBackColor = System.Drawing.Color.Thistle
        Me.TxtCasilla87.Size = New System.Drawing.Size(104, 20)
        Me.TxtCasilla87.TabIndex = 23
        Me.TxtCasilla87.TabStop = False
        Me.TxtCasilla87.Text = "0,00"
        Me.TxtCasilla87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla87.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TlpAdicional
        '
        Me.TlpAdicional.BackColor = System.Drawing.Color.Transparent
        Me.TlpAdicional.BackgroundImage = CType(resources.GetObject("TlpAdicional.BackgroundImage"), System.Drawing.Image)
        Me.TlpAdicional.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TlpAdicional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpAdicional.ColumnCount = 5
        Me.TlpAdicional.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpAdicional.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpAdicional.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TlpAdicional.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpAdicional.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TlpAdicional.Controls.Add(Me.LblTitulo61, 0, 4)
        Me.TlpAdicional.Controls.Add(Me.LblTitulo60, 0, 3)
        Me.TlpAdicional.Controls.Add(Me.LblCuotaAdicional, 4, 6)
        Me.TlpAdicional.Controls.Add(Me.LblAdicional, 0, 0)
        Me.TlpAdicional.Controls.Add(Me.TxtCasilla63, 4, 8)
        Me.TlpAdicional.Controls.Add(Me.TxtCasilla46, 4, 1)
        Me.TlpAdicional.Controls.Add(Me.TxtCasilla60, 4, 3)
        Me.TlpAdicional.Controls.Add(Me.TxtCasilla59, 4, 2)
        Me.TlpAdicional.Controls.Add(Me.TxtCasilla62, 2, 8)
        Me.TlpAdicional.Controls.Add(Me.LblCasilla63, 3, 8)
        Me.TlpAdicional.Controls.Add(Me.LblCasilla60, 3, 3)
        Me.TlpAdicional.Controls.Add(Me.LblCasilla62, 1, 8)
        Me.TlpAdicional.Controls.Add(Me.LblCasilla46, 3, 1)
        Me.TlpAdicional.Controls.Add(Me.LblCasilla59, 3, 2)
        Me.TlpAdicional.Controls.Add(Me.LblTitulo59, 0, 2)
        Me.TlpAdicional.Controls.Add(Me.TxtCasilla61, 4, 4)
        Me.TlpAdicional.Controls.Add(Me.LblCasilla61, 3, 4)
        Me.TlpAdicional.Controls.Add(Me.LblCasilla74, 1, 11)
        Me.TlpAdicional.Controls.Add(Me.TxtCasilla74, 2, 11)
        Me.TlpAdicional.Controls.Add(Me.LblCasilla75, 3, 11)
        Me.TlpAdicional.Controls.Add(Me.TxtCasilla75, 4, 11)
        Me.TlpAdicional.Controls.Add(Me.LblBaseAdicional, 2, 6)
        Me.TlpAdicional.Controls.Add(Me.Label113, 0, 5)
        Me.TlpAdicional.Controls.Add(Me.LblTitulo62, 0, 7)
        Me.TlpAdicional.Controls.Add(Me.LblTitulo74, 0, 10)
        Me.TlpAdicional.Controls.Add(Me.LblTitulo46, 0, 1)
        Me.TlpAdicional.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpAdicional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpAdicional.Location = New System.Drawing.Point(3, 299)
        Me.TlpAdicional.Name = "TlpAdicional"
        Me.TlpAdicional.Padding = New System.Windows.Forms.Padding(10)
        Me.TlpAdicional.RowCount = 14
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpAdicional.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpAdicional.Size = New System.Drawing.Size(748, 334)
        Me.TlpAdicional.TabIndex = 2
        '
        'LblTitulo61
        '
        Me.LblTitulo61.AutoSize = True
        Me.TlpAdicional.SetColumnSpan(Me.LblTitulo61, 3)
        Me.LblTitulo61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo61.Location = New System.Drawing.Point(13, 100)
        Me.LblTitulo61.Name = "LblTitulo61"
        Me.LblTitulo61.Size = New System.Drawing.Size(578, 20)
        Me.LblTitulo61.TabIndex = 10
        Me.LblTitulo61.Text = "Operaciones no sujetas o con inversión del sujeto pasivo que originan el derecho " &
    "a deducción"
        Me.LblTitulo61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo60
        '
        Me.LblTitulo60.AutoSize = True
        Me.TlpAdicional.SetColumnSpan(Me.LblTitulo60, 3)
        Me.LblTitulo60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo60.Location = New System.Drawing.Point(13, 80)
        Me.LblTitulo60.Name = "LblTitulo60"
        Me.LblTitulo60.Size = New System.Drawing.Size(578, 20)
        Me.LblTitulo60.TabIndex = 7
        Me.LblTitulo60.Text = "Exportaciones y operaciones asimiladas"
        Me.LblTitulo60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCuotaAdicional
        '
        Me.LblCuotaAdicional.AutoSize = True
        Me.LblCuotaAdicional.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuotaAdicional.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LblCuotaAdicional.Location = New System.Drawing.Point(622, 160)
        Me.LblCuotaAdicional.Name = "LblCuotaAdicional"
        Me.LblCuotaAdicional.Size = New System.Drawing.Size(111, 20)
        Me.LblCuotaAdicional.TabIndex = 15
        Me.LblCuotaAdicional.Text = "Cuota"
        Me.LblCuotaAdicional.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAdicional
        '
        Me.LblAdicional.BackColor = System.Drawing.Color.White
        Me.LblAdicional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAdicional.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAdicional.Location = New System.Drawing.Point(10, 10)
        Me.LblAdicional.Margin = New System.Windows.Forms.Padding(0)
        Me.LblAdicional.Name = "LblAdicional"
        Me.LblAdicional.Size = New System.Drawing.Size(229, 27)
        Me.LblAdicional.TabIndex = 0
        Me.LblAdicional.Text = "INFORMACIÓN ADICIONAL"
        Me.LblAdicional.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla63
        '
        Me.TxtCasilla63.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla63.DataBaseField = "Casilla63"
        Me.TxtCasilla63.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla63.Decimals = CType(2, Byte)
        Me.TxtCasilla63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla63.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla63.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla63.Location = New System.Drawing.Point(619, 190)
        Me.TxtCasilla63.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla63.MaxLength = 16
        Me.TxtCasilla63.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla63.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla63.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla63.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla63.Name = "TxtCasilla63"
        Me.TxtCasilla63.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla63.Size = New System.Drawing.Size(117, 20)
        Me.TxtCasilla63.TabIndex = 20
        Me.TxtCasilla63.Text = "0,00"
        Me.TxtCasilla63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla63.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla46
        '
        Me.TxtCasilla46.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla46.DataBaseField = ""
        Me.TxtCasilla46.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla46.Decimals = CType(2, Byte)
        Me.TxtCasilla46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla46.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla46.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla46.Location = New System.Drawing.Point(619, 40)
        Me.TxtCasilla46.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla46.MaxLength = 16
        Me.TxtCasilla46.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla46.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla46.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla46.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla46.Name = "TxtCasilla46"
        Me.TxtCasilla46.ReadOnly = True
        Me.TxtCasilla46.ReadOnlyBackColor = System.Drawing.Color.Thistle
        Me.TxtCasilla46.Size = New System.Drawing.Size(117, 20)
        Me.TxtCasilla46.TabIndex = 3
        Me.TxtCasilla46.TabStop = False
        Me.TxtCasilla46.Text = "0,00"
        Me.TxtCasilla46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla46.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla60
        '
        Me.TxtCasilla60.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla60.DataBaseField = "Casilla60"
        Me.TxtCasilla60.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla60.Decimals = CType(2, Byte)
        Me.TxtCasilla60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla60.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla60.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla60.Location = New System.Drawing.Point(619, 80)
        Me.TxtCasilla60.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla60.MaxLength = 16
        Me.TxtCasilla60.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla60.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla60.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla60.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla60.Name = "TxtCasilla60"
        Me.TxtCasilla60.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla60.Size = New System.Drawing.Size(117, 20)
        Me.TxtCasilla60.TabIndex = 9
        Me.TxtCasilla60.Text = "0,00"
        Me.TxtCasilla60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla60.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla59
        '
        Me.TxtCasilla59.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla59.DataBaseField = "Casilla59"
        Me.TxtCasilla59.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla59.Decimals = CType(2, Byte)
        Me.TxtCasilla59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla59.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla59.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla59.Location = New System.Drawing.Point(619, 60)
        Me.TxtCasilla59.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla59.MaxLength = 16
        Me.TxtCasilla59.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla59.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla59.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla59.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla59.Name = "TxtCasilla59"
        Me.TxtCasilla59.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla59.Size = New System.Drawing.Size(117, 20)
        Me.TxtCasilla59.TabIndex = 6
        Me.TxtCasilla59.Text = "0,00"
        Me.TxtCasilla59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla59.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla62
        '
        Me.TxtCasilla62.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla62.DataBaseField = "Casilla62"
        Me.TxtCasilla62.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla62.Decimals = CType(2, Byte)
        Me.TxtCasilla62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla62.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla62.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla62.Location = New System.Drawing.Point(451, 190)
        Me.TxtCasilla62.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla62.MaxLength = 16
        Me.TxtCasilla62.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla62.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla62.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla62.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla62.Name = "TxtCasilla62"
        Me.TxtCasilla62.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla62.Size = New System.Drawing.Size(143, 20)
        Me.TxtCasilla62.TabIndex = 18
        Me.TxtCasilla62.Text = "0,00"
        Me.TxtCasilla62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla62.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla63
        '
        Me.LblCasilla63.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla63.Location = New System.Drawing.Point(594, 190)
        Me.LblCasilla63.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla63.Name = "LblCasilla63"
        Me.LblCasilla63.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla63.TabIndex = 19
        Me.LblCasilla63.Text = "63"
        Me.LblCasilla63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla60
        '
        Me.LblCasilla60.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla60.Location = New System.Drawing.Point(594, 80)
        Me.LblCasilla60.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla60.Name = "LblCasilla60"
        Me.LblCasilla60.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla60.TabIndex = 8
        Me.LblCasilla60.Text = "60"
        Me.LblCasilla60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla62
        '
        Me.LblCasilla62.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla62.Location = New System.Drawing.Point(426, 190)
        Me.LblCasilla62.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla62.Name = "LblCasilla62"
        Me.LblCasilla62.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla62.TabIndex = 17
        Me.LblCasilla62.Text = "62"
        Me.LblCasilla62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla46
        '
        Me.LblCasilla46.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla46.Location = New System.Drawing.Point(594, 40)
        Me.LblCasilla46.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla46.Name = "LblCasilla46"
        Me.LblCasilla46.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla46.TabIndex = 2
        Me.LblCasilla46.Text = "46"
        Me.LblCasilla46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla59
        '
        Me.LblCasilla59.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla59.Location = New System.Drawing.Point(594, 60)
        Me.LblCasilla59.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla59.Name = "LblCasilla59"
        Me.LblCasilla59.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla59.TabIndex = 5
        Me.LblCasilla59.Text = "59"
        Me.LblCasilla59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitulo59
        '
        Me.LblTitulo59.AutoSize = True
        Me.TlpAdicional.SetColumnSpan(Me.LblTitulo59, 3)
        Me.LblTitulo59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo59.Location = New System.Drawing.Point(13, 60)
        Me.LblTitulo59.Name = "LblTitulo59"
        Me.LblTitulo59.Size = New System.Drawing.Size(578, 20)
        Me.LblTitulo59.TabIndex = 4
        Me.LblTitulo59.Text = "Entregas intracomunitarias de bienes y servicios"
        Me.LblTitulo59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCasilla61
        '
        Me.TxtCasilla61.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla61.DataBaseField = "Casilla61"
        Me.TxtCasilla61.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
    End Sub

End Class
End Namespace
