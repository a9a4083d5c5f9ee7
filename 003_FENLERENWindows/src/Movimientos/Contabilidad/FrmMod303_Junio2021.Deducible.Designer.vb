Imports System.ComponentModel

Namespace Movimientos.Contabilidad
Partial Class FrmMod303_Junio2021
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms requiere este procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMod303))
        Me.LblDeducible.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDeducible.Location = New System.Drawing.Point(10, 10)
        Me.LblDeducible.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDeducible.Name = "LblDeducible"
        Me.LblDeducible.Size = New System.Drawing.Size(165, 27)
        Me.LblDeducible.TabIndex = 0
        Me.LblDeducible.Text = "IVA DEDUCIBLE"
        Me.LblDeducible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla28
        '
        Me.LblCasilla28.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla28.Location = New System.Drawing.Point(436, 40)
        Me.LblCasilla28.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla28.Name = "LblCasilla28"
        Me.LblCasilla28.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla28.TabIndex = 4
        Me.LblCasilla28.Text = "28"
        Me.LblCasilla28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla44
        '
        Me.TxtCasilla44.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla44.DataBaseField = "Casilla44"
        Me.TxtCasilla44.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla44.Decimals = CType(2, Byte)
        Me.TxtCasilla44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla44.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla44.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla44.Location = New System.Drawing.Point(600, 220)
        Me.TxtCasilla44.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla44.MaxLength = 16
        Me.TxtCasilla44.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla44.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla44.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla44.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla44.Name = "TxtCasilla44"
        Me.TxtCasilla44.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla44.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla44.TabIndex = 46
        Me.TxtCasilla44.Text = "0,00"
        Me.TxtCasilla44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla44.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla41
        '
        Me.TxtCasilla41.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla41.DataBaseField = "Casilla41"
        Me.TxtCasilla41.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla41.Decimals = CType(2, Byte)
        Me.TxtCasilla41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla41.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla41.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla41.Location = New System.Drawing.Point(600, 160)
        Me.TxtCasilla41.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla41.MaxLength = 16
        Me.TxtCasilla41.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla41.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla41.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla41.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla41.Name = "TxtCasilla41"
        Me.TxtCasilla41.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla41.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla41.TabIndex = 37
        Me.TxtCasilla41.Text = "0,00"
        Me.TxtCasilla41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla41.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla31
        '
        Me.TxtCasilla31.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla31.DataBaseField = "Casilla31"
        Me.TxtCasilla31.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla31.Decimals = CType(2, Byte)
        Me.TxtCasilla31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla31.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla31.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla31.Location = New System.Drawing.Point(600, 60)
        Me.TxtCasilla31.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla31.MaxLength = 16
        Me.TxtCasilla31.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla31.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla31.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla31.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla31.Name = "TxtCasilla31"
        Me.TxtCasilla31.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla31.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla31.TabIndex = 12
        Me.TxtCasilla31.Text = "0,00"
        Me.TxtCasilla31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla31.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla29
        '
        Me.TxtCasilla29.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla29.DataBaseField = "Casilla29"
        Me.TxtCasilla29.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla29.Decimals = CType(2, Byte)
        Me.TxtCasilla29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla29.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla29.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla29.Location = New System.Drawing.Point(600, 40)
        Me.TxtCasilla29.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla29.MaxLength = 16
        Me.TxtCasilla29.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla29.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla29.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla29.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla29.Name = "TxtCasilla29"
        Me.TxtCasilla29.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla29.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla29.TabIndex = 7
        Me.TxtCasilla29.Text = "0,00"
        Me.TxtCasilla29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla29.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla40
        '
        Me.TxtCasilla40.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla40.DataBaseField = "Casilla40"
        Me.TxtCasilla40.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla40.Decimals = CType(2, Byte)
        Me.TxtCasilla40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla40.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla40.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla40.Location = New System.Drawing.Point(461, 160)
        Me.TxtCasilla40.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla40.MaxLength = 16
        Me.TxtCasilla40.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla40.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla40.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla40.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla40.Name = "TxtCasilla40"
        Me.TxtCasilla40.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla40.Size = New System.Drawing.Size(114, 20)
        Me.TxtCasilla40.TabIndex = 35
        Me.TxtCasilla40.Text = "0,00"
        Me.TxtCasilla40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla40.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla41
        '
        Me.LblCasilla41.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla41.Location = New System.Drawing.Point(575, 160)
        Me.LblCasilla41.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla41.Name = "LblCasilla41"
        Me.LblCasilla41.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla41.TabIndex = 36
        Me.LblCasilla41.Text = "41"
        Me.LblCasilla41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla36
        '
        Me.TxtCasilla36.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla36.DataBaseField = "Casilla36"
        Me.TxtCasilla36.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla36.Decimals = CType(2, Byte)
        Me.TxtCasilla36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla36.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla36.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla36.Location = New System.Drawing.Point(461, 120)
        Me.TxtCasilla36.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla36.MaxLength = 16
        Me.TxtCasilla36.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla36.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla36.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla36.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla36.Name = "TxtCasilla36"
        Me.TxtCasilla36.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla36.Size = New System.Drawing.Size(114, 20)
        Me.TxtCasilla36.TabIndex = 25
        Me.TxtCasilla36.Text = "0,00"
        Me.TxtCasilla36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla36.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla31
        '
        Me.LblCasilla31.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla31.Location = New System.Drawing.Point(575, 60)
        Me.LblCasilla31.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla31.Name = "LblCasilla31"
        Me.LblCasilla31.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla31.TabIndex = 11
        Me.LblCasilla31.Text = "31"
        Me.LblCasilla31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla40
        '
        Me.LblCasilla40.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla40.Location = New System.Drawing.Point(436, 160)
        Me.LblCasilla40.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla40.Name = "LblCasilla40"
        Me.LblCasilla40.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla40.TabIndex = 34
        Me.LblCasilla40.Text = "40"
        Me.LblCasilla40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla28
        '
        Me.TxtCasilla28.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla28.DataBaseField = "Casilla28"
        Me.TxtCasilla28.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla28.Decimals = CType(2, Byte)
        Me.TxtCasilla28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla28.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla28.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla28.Location = New System.Drawing.Point(461, 40)
        Me.TxtCasilla28.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla28.MaxLength = 16
        Me.TxtCasilla28.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla28.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla28.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla28.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla28.Name = "TxtCasilla28"
        Me.TxtCasilla28.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla28.Size = New System.Drawing.Size(114, 20)
        Me.TxtCasilla28.TabIndex = 5
        Me.TxtCasilla28.Text = "0,00"
        Me.TxtCasilla28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla28.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla36
        '
        Me.LblCasilla36.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla36.Location = New System.Drawing.Point(436, 120)
        Me.LblCasilla36.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla36.Name = "LblCasilla36"
        Me.LblCasilla36.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla36.TabIndex = 24
        Me.LblCasilla36.Text = "36"
        Me.LblCasilla36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla30
        '
        Me.TxtCasilla30.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla30.DataBaseField = "Casilla30"
        Me.TxtCasilla30.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla30.Decimals = CType(2, Byte)
        Me.TxtCasilla30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla30.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla30.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla30.Location = New System.Drawing.Point(461, 60)
        Me.TxtCasilla30.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla30.MaxLength = 16
        Me.TxtCasilla30.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla30.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla30.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla30.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla30.Name = "TxtCasilla30"
        Me.TxtCasilla30.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla30.Size = New System.Drawing.Size(114, 20)
        Me.TxtCasilla30.TabIndex = 10
        Me.TxtCasilla30.Text = "0,00"
        Me.TxtCasilla30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla30.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla35
        '
        Me.TxtCasilla35.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla35.DataBaseField = "Casilla35"
        Me.TxtCasilla35.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla35.Decimals = CType(2, Byte)
        Me.TxtCasilla35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla35.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla35.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla35.Location = New System.Drawing.Point(600, 100)
        Me.TxtCasilla35.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla35.MaxLength = 16
        Me.TxtCasilla35.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla35.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla35.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla35.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla35.Name = "TxtCasilla35"
        Me.TxtCasilla35.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla35.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla35.TabIndex = 22
        Me.TxtCasilla35.Text = "0,00"
        Me.TxtCasilla35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla35.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla35
        '
        Me.LblCasilla35.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla35.Location = New System.Drawing.Point(575, 100)
        Me.LblCasilla35.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla35.Name = "LblCasilla35"
        Me.LblCasilla35.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla35.TabIndex = 21
        Me.LblCasilla35.Text = "35"
        Me.LblCasilla35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla29
        '
        Me.LblCasilla29.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla29.Location = New System.Drawing.Point(575, 40)
        Me.LblCasilla29.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla29.Name = "LblCasilla29"
        Me.LblCasilla29.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla29.TabIndex = 6
        Me.LblCasilla29.Text = "29"
        Me.LblCasilla29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla34
        '
        Me.TxtCasilla34.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla34.DataBaseField = "Casilla34"
        Me.TxtCasilla34.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla34.Decimals = CType(2, Byte)
        Me.TxtCasilla34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla34.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla34.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla34.Location = New System.Drawing.Point(461, 100)
        Me.TxtCasilla34.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla34.MaxLength = 16
        Me.TxtCasilla34.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla34.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla34.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla34.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla34.Name = "TxtCasilla34"
        Me.TxtCasilla34.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla34.Size = New System.Drawing.Size(114, 20)
        Me.TxtCasilla34.TabIndex = 20
        Me.TxtCasilla34.Text = "0,00"
        Me.TxtCasilla34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla34.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla30
        '
        Me.LblCasilla30.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla30.Location = New System.Drawing.Point(436, 60)
        Me.LblCasilla30.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla30.Name = "LblCasilla30"
        Me.LblCasilla30.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla30.TabIndex = 9
        Me.LblCasilla30.Text = "30"
        Me.LblCasilla30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla34
        '
        Me.LblCasilla34.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla34.Location = New System.Drawing.Point(436, 100)
        Me.LblCasilla34.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla34.Name = "LblCasilla34"
        Me.LblCasilla34.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla34.TabIndex = 19
        Me.LblCasilla34.Text = "34"
        Me.LblCasilla34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitulo28
        '
        Me.LblTitulo28.AutoSize = True
        Me.LblTitulo28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo28.Location = New System.Drawing.Point(13, 40)
        Me.LblTitulo28.Name = "LblTitulo28"
        Me.LblTitulo28.Size = New System.Drawing.Size(420, 20)
        Me.LblTitulo28.TabIndex = 3
        Me.LblTitulo28.Text = "Por cuotas soportadas en operaciones interiores corrientes"
        Me.LblTitulo28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCasilla33
        '
        Me.TxtCasilla33.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla33.DataBaseField = "Casilla33"
        Me.TxtCasilla33.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla33.Decimals = CType(2, Byte)
        Me.TxtCasilla33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla33.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla33.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla33.Location = New System.Drawing.Point(600, 80)
        Me.TxtCasilla33.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla33.MaxLength = 16
        Me.TxtCasilla33.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla33.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla33.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla33.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla33.Name = "TxtCasilla33"
        Me.TxtCasilla33.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla33.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla33.TabIndex = 17
        Me.TxtCasilla33.Text = "0,00"
        Me.TxtCasilla33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla33.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla32
        '
        Me.LblCasilla32.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla32.Location = New System.Drawing.Point(436, 80)
        Me.LblCasilla32.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla32.Name = "LblCasilla32"
        Me.LblCasilla32.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla32.TabIndex = 14
        Me.LblCasilla32.Text = "32"
        Me.LblCasilla32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla33
        '
        Me.LblCasilla33.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla33.Location = New System.Drawing.Point(575, 80)
        Me.LblCasilla33.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla33.Name = "LblCasilla33"
        Me.LblCasilla33.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla33.TabIndex = 16
        Me.LblCasilla33.Text = "33"
        Me.LblCasilla33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla32
        '
        Me.TxtCasilla32.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla32.DataBaseField = "Casilla32"
        Me.TxtCasilla32.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla32.Decimals = CType(2, Byte)
        Me.TxtCasilla32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla32.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla32.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla32.Location = New System.Drawing.Point(461, 80)
        Me.TxtCasilla32.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla32.MaxLength = 16
        Me.TxtCasilla32.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla32.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla32.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla32.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla32.Name = "TxtCasilla32"
        Me.TxtCasilla32.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla32.Size = New System.Drawing.Size(114, 20)
        Me.TxtCasilla32.TabIndex = 15
        Me.TxtCasilla32.Text = "0,00"
        Me.TxtCasilla32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla32.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla37
        '
        Me.LblCasilla37.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla37.Location = New System.Drawing.Point(575, 120)
        Me.LblCasilla37.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla37.Name = "LblCasilla37"
        Me.LblCasilla37.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla37.TabIndex = 26
        Me.LblCasilla37.Text = "37"
        Me.LblCasilla37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla37
        '
        Me.TxtCasilla37.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla37.DataBaseField = "Casilla37"
        Me.TxtCasilla37.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla37.Decimals = CType(2, Byte)
        Me.TxtCasilla37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla37.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla37.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla37.Location = New System.Drawing.Point(600, 120)
        Me.TxtCasilla37.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla37.MaxLength = 16
        Me.TxtCasilla37.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla37.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla37.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla37.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla37.Name = "TxtCasilla37"
        Me.TxtCasilla37.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla37.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla37.TabIndex = 27
        Me.TxtCasilla37.Text = "0,00"
        Me.TxtCasilla37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla37.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla38
        '
        Me.LblCasilla38.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla38.Location = New System.Drawing.Point(436, 140)
        Me.LblCasilla38.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla38.Name = "LblCasilla38"
        Me.LblCasilla38.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla38.TabIndex = 29
        Me.LblCasilla38.Text = "38"
        Me.LblCasilla38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla38
        '
        Me.TxtCasilla38.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla38.DataBaseField = "Casilla38"
        Me.TxtCasilla38.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla38.Decimals = CType(2, Byte)
        Me.TxtCasilla38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla38.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla38.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla38.Location = New System.Drawing.Point(461, 140)
        Me.TxtCasilla38.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla38.MaxLength = 16
        Me.TxtCasilla38.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla38.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla38.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla38.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla38.Name = "TxtCasilla38"
        Me.TxtCasilla38.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla38.Size = New System.Drawing.Size(114, 20)
        Me.TxtCasilla38.TabIndex = 30
        Me.TxtCasilla38.Text = "0,00"
        Me.TxtCasilla38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla38.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla39
        '
        Me.LblCasilla39.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla39.Location = New System.Drawing.Point(575, 140)
        Me.LblCasilla39.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla39.Name = "LblCasilla39"
        Me.LblCasilla39.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla39.TabIndex = 31
        Me.LblCasilla39.Text = "39"
        Me.LblCasilla39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla39
        '
        Me.TxtCasilla39.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla39.DataBaseField = "Casilla39"
        Me.TxtCasilla39.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla39.Decimals = CType(2, Byte)
        Me.TxtCasilla39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla39.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla39.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla39.Location = New System.Drawing.Point(600, 140)
        Me.TxtCasilla39.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla39.MaxLength = 16
        Me.TxtCasilla39.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla39.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla39.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla39.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla39.Name = "TxtCasilla39"
        Me.TxtCasilla39.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla39.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla39.TabIndex = 32
        Me.TxtCasilla39.Text = "0,00"
        Me.TxtCasilla39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla39.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla42
        '
        Me.LblCasilla42.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla42.Location = New System.Drawing.Point(575, 180)
        Me.LblCasilla42.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla42.Name = "LblCasilla42"
        Me.LblCasilla42.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla42.TabIndex = 39
        Me.LblCasilla42.Text = "42"
        Me.LblCasilla42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla42
        '
        Me.TxtCasilla42.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla42.DataBaseField = "Casilla42"
        Me.TxtCasilla42.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla42.Decimals = CType(2, Byte)
        Me.TxtCasilla42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla42.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla42.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla42.Location = New System.Drawing.Point(600, 180)
        Me.TxtCasilla42.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla42.MaxLength = 16
        Me.TxtCasilla42.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla42.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla42.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla42.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla42.Name = "TxtCasilla42"
        Me.TxtCasilla42.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla42.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla42.TabIndex = 40
        Me.TxtCasilla42.Text = "0,00"
        Me.TxtCasilla42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla42.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla43
        '
        Me.LblCasilla43.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla43.Location = New System.Drawing.Point(575, 200)
        Me.LblCasilla43.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla43.Name = "LblCasilla43"
        Me.LblCasilla43.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla43.TabIndex = 42
        Me.LblCasilla43.Text = "43"
        Me.LblCasilla43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla43
        '
        Me.TxtCasilla43.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla43.DataBaseField = "Casilla43"
        Me.TxtCasilla43.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla43.Decimals = CType(2, Byte)
        Me.TxtCasilla43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla43.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla43.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla43.Location = New System.Drawing.Point(600, 200)
        Me.TxtCasilla43.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla43.MaxLength = 16
        Me.TxtCasilla43.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla43.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla43.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla43.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla43.Name = "TxtCasilla43"
        Me.TxtCasilla43.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla43.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla43.TabIndex = 43
        Me.TxtCasilla43.Text = "0,00"
        Me.TxtCasilla43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla43.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla44
        '
        Me.LblCasilla44.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla44.Location = New System.Drawing.Point(575, 220)
        Me.LblCasilla44.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla44.Name = "LblCasilla44"
        Me.LblCasilla44.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla44.TabIndex = 45
        Me.LblCasilla44.Text = "44"
        Me.LblCasilla44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla45
        '
        Me.LblCasilla45.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla45.Location = New System.Drawing.Point(575, 260)
        Me.LblCasilla45.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla45.Name = "LblCasilla45"
        Me.LblCasilla45.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla45.TabIndex = 48
        Me.LblCasilla45.Text = "45"
        Me.LblCasilla45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla45
        '
        Me.TxtCasilla45.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla45.DataBaseField = ""
        Me.TxtCasilla45.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla45.Decimals = CType(2, Byte)
        Me.TxtCasilla45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla45.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla45.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla45.Location = New System.Drawing.Point(600, 260)
        Me.TxtCasilla45.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla45.MaxLength = 16
        Me.TxtCasilla45.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla45.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla45.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla45.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla45.Name = "TxtCasilla45"
        Me.TxtCasilla45.ReadOnly = True
        Me.TxtCasilla45.ReadOnlyBackColor = System.Drawing.Color.Thistle
        Me.TxtCasilla45.Size = New System.Drawing.Size(94, 20)
        Me.TxtCasilla45.TabIndex = 49
        Me.TxtCasilla45.TabStop = False
        Me.TxtCasilla45.Text = "0,00"
        Me.TxtCasilla45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla45.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblTitulo34
        '
        Me.LblTitulo34.AutoSize = True
        Me.LblTitulo34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo34.Location = New System.Drawing.Point(13, 100)
        Me.LblTitulo34.Name = "LblTitulo34"
        Me.LblTitulo34.Size = New System.Drawing.Size(420, 20)
        Me.LblTitulo34.TabIndex = 18
        Me.LblTitulo34.Text = "Por cuotas soportadas en las importaciones de bienes de inversion"
        Me.LblTitulo34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBaseDeducible
        '
        Me.LblBaseDeducible.AutoSize = True
        Me.LblBaseDeducible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBaseDeducible.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LblBaseDeducible.Location = New System.Drawing.Point(464, 10)
        Me.LblBaseDeducible.Name = "LblBaseDeducible"
        Me.LblBaseDeducible.Size = New System.Drawing.Size(108, 30)
        Me.LblBaseDeducible.TabIndex = 1
        Me.LblBaseDeducible.Text = "Base Imponible"
        Me.LblBaseDeducible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitulo36
        '
        Me.LblTitulo36.AutoSize = True
        Me.LblTitulo36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo36.Location = New System.Drawing.Point(13, 120)
        Me.LblTitulo36.Name = "LblTitulo36"
        Me.LblTitulo36.Size = New System.Drawing.Size(420, 20)
        Me.LblTitulo36.TabIndex = 23
        Me.LblTitulo36.Text = "En adquisiciones intracomunitarias de bienes corrientes"
        Me.LblTitulo36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo38
        '
        Me.LblTitulo38.AutoSize = True
        Me.LblTitulo38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo38.Location = New System.Drawing.Point(13, 140)
        Me.LblTitulo38.Name = "LblTitulo38"
        Me.LblTitulo38.Size = New System.Drawing.Size(420, 20)
        Me.LblTitulo38.TabIndex = 28
        Me.LblTitulo38.Text = "En adquisiciones intracomunitarias de bienes de inversión"
        Me.LblTitulo38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo40
        '
        Me.LblTitulo40.AutoSize = True
        Me.LblTitulo40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo40.Location = New System.Drawing.Point(13, 160)
        Me.LblTitulo40.Name = "LblTitulo40"
        Me.LblTitulo40.Size = New System.Drawing.Size(420, 20)
        Me.LblTitulo40.TabIndex = 33
        Me.LblTitulo40.Text = "Rectificación de deducciones"
        Me.LblTitulo40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo42
        '
        Me.LblTitulo42.AutoSize = True
        Me.TlpDeducible.SetColumnSpan(Me.LblTitulo42, 3)
        Me.LblTitulo42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo42.Location = New System.Drawing.Point(13, 180)
        Me.LblTitulo42.Name = "LblTitulo42"
        Me.LblTitulo42.Size = New System.Drawing.Size(559, 20)
        Me.LblTitulo42.TabIndex = 38
        Me.LblTitulo42.Text = "Compensaciones Régimen Especial A.G. y P"
        Me.LblTitulo42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo45
        '
        Me.LblTitulo45.AutoSize = True
        Me.TlpDeducible.SetColumnSpan(Me.LblTitulo45, 3)
        Me.LblTitulo45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo45.Location = New System.Drawing.Point(13, 260)
        Me.LblTitulo45.Name = "LblTitulo45"
        Me.LblTitulo45.Size = New System.Drawing.Size(559, 20)
        Me.LblTitulo45.TabIndex = 47
        Me.LblTitulo45.Text = "Total a deducir (29 + 31 + 33 + 35 + 37 + 39 + 41 + 42 + 43 + 44)"
        Me.LblTitulo45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 2
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.5!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.5!))
        Me.MainLayout.Controls.Add(Me.TlpResultado, 1, 1)
        Me.MainLayout.Controls.Add(Me.TlpAdicional, 0, 1)
        Me.MainLayout.Controls.Add(Me.TlpDevengado, 0, 0)
        Me.MainLayout.Controls.Add(Me.TlpDeducible, 1, 0)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 3
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 296.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 340.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1466, 640)
        Me.MainLayout.TabIndex = 9
        '
        'TlpResultado
        '
        Me.TlpResultado.BackColor = System.Drawing.Color.Transparent
        Me.TlpResultado.BackgroundImage = CType(resources.GetObject("TlpResultado.BackgroundImage"), System.Drawing.Image)
        Me.TlpResultado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TlpResultado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpResultado.ColumnCount = 5
        Me.TlpResultado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 470.0!))
        Me.TlpResultado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpResultado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TlpResultado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpResultado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpResultado.Controls.Add(Me.LblResultado, 0, 0)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla71, 4, 15)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla68, 4, 9)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla64, 4, 2)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla76, 4, 1)
        Me.TlpResultado.Controls.Add(Me.LblCasilla68, 3, 9)
        Me.TlpResultado.Controls.Add(Me.LblCasilla64, 3, 2)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla77, 4, 4)
        Me.TlpResultado.Controls.Add(Me.LblCasilla77, 3, 4)
        Me.TlpResultado.Controls.Add(Me.LblCasilla76, 3, 1)
        Me.TlpResultado.Controls.Add(Me.LblTitulo76, 0, 1)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla66, 4, 3)
        Me.TlpResultado.Controls.Add(Me.LblCasilla66, 3, 3)
        Me.TlpResultado.Controls.Add(Me.LblTitulo70, 0, 12)
        Me.TlpResultado.Controls.Add(Me.LblTitulo69, 0, 11)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla65, 2, 3)
        Me.TlpResultado.Controls.Add(Me.LblCasilla65, 1, 3)
        Me.TlpResultado.Controls.Add(Me.LblCasilla78, 3, 6)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla78, 4, 6)
        Me.TlpResultado.Controls.Add(Me.LblCasilla69, 3, 11)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla69, 4, 11)
        Me.TlpResultado.Controls.Add(Me.LblCasilla70, 3, 13)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla70, 4, 13)
        Me.TlpResultado.Controls.Add(Me.LblCasilla71, 3, 15)
        Me.TlpResultado.Controls.Add(Me.LblTitulo64, 0, 2)
        Me.TlpResultado.Controls.Add(Me.LblTitulo65, 0, 3)
        Me.TlpResultado.Controls.Add(Me.LblTitulo77, 0, 4)
        Me.TlpResultado.Controls.Add(Me.LblTitulo78, 0, 6)
        Me.TlpResultado.Controls.Add(Me.LblTitulo68, 0, 8)
        Me.TlpResultado.Controls.Add(Me.LblTitulo71, 0, 15)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla110, 4, 5)
        Me.TlpResultado.Controls.Add(Me.LblCasilla110, 3, 5)
        Me.TlpResultado.Controls.Add(Me.LblCasilla87, 3, 7)
        Me.TlpResultado.Controls.Add(Me.LblTitulo110, 0, 5)
        Me.TlpResultado.Controls.Add(Me.LblTitulo87, 0, 7)
        Me.TlpResultado.Controls.Add(Me.TxtCasilla87, 4, 7)
        Me.TlpResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpResultado.Location = New System.Drawing.Point(757, 299)
        Me.TlpResultado.Name = "TlpResultado"
        Me.TlpResultado.Padding = New System.Windows.Forms.Padding(10)
        Me.TlpResultado.RowCount = 17
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpResultado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpResultado.Size = New System.Drawing.Size(706, 334)
        Me.TlpResultado.TabIndex = 3
        '
        'LblResultado
        '
        Me.LblResultado.BackColor = System.Drawing.Color.White
        Me.LblResultado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResultado.Location = New System.Drawing.Point(10, 10)
        Me.LblResultado.Margin = New System.Windows.Forms.Padding(0)
        Me.LblResultado.Name = "LblResultado"
        Me.LblResultado.Size = New System.Drawing.Size(165, 27)
        Me.LblResultado.TabIndex = 0
        Me.LblResultado.Text = "RESULTADO"
        Me.LblResultado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla71
        '
        Me.TxtCasilla71.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla71.DataBaseField = ""
        Me.TxtCasilla71.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla71.Decimals = CType(2, Byte)
        Me.TxtCasilla71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla71.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla71.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla71.Location = New System.Drawing.Point(590, 300)
        Me.TxtCasilla71.Margin = New System.Windows.Forms.Padding(0)
    End Sub
End Class
End Namespace
