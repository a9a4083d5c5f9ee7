Namespace Movimientos.Contabilidad
Partial Public Class FrmMod303_Junio2021
    Inherits Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMod303))
        Me.LblRegGeneral.AutoSize = True
        Me.LblRegGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegGeneral.Location = New System.Drawing.Point(13, 60)
        Me.LblRegGeneral.Name = "LblRegGeneral"
        Me.LblRegGeneral.Size = New System.Drawing.Size(343, 20)
        Me.LblRegGeneral.TabIndex = 4
        Me.LblRegGeneral.Text = "Régimen General"
        Me.LblRegGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCasilla09
        '
        Me.TxtCasilla09.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla09.DataBaseField = "Casilla09"
        Me.TxtCasilla09.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla09.Decimals = CType(2, Byte)
        Me.TxtCasilla09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla09.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla09.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla09.Location = New System.Drawing.Point(638, 80)
        Me.TxtCasilla09.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla09.MaxLength = 16
        Me.TxtCasilla09.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla09.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla09.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla09.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla09.Name = "TxtCasilla09"
        Me.TxtCasilla09.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla09.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla09.TabIndex = 23
        Me.TxtCasilla09.Text = "0,00"
        Me.TxtCasilla09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla09.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla07
        '
        Me.LblCasilla07.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla07.Location = New System.Drawing.Point(394, 80)
        Me.LblCasilla07.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla07.Name = "LblCasilla07"
        Me.LblCasilla07.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla07.TabIndex = 18
        Me.LblCasilla07.Text = "07"
        Me.LblCasilla07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla09
        '
        Me.LblCasilla09.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla09.Location = New System.Drawing.Point(613, 80)
        Me.LblCasilla09.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla09.Name = "LblCasilla09"
        Me.LblCasilla09.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla09.TabIndex = 22
        Me.LblCasilla09.Text = "09"
        Me.LblCasilla09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla08
        '
        Me.TxtCasilla08.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla08.DataBaseField = "Casilla08"
        Me.TxtCasilla08.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla08.Decimals = CType(2, Byte)
        Me.TxtCasilla08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla08.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla08.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla08.Location = New System.Drawing.Point(563, 80)
        Me.TxtCasilla08.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla08.MaxLength = 5
        Me.TxtCasilla08.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCasilla08.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtCasilla08.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla08.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla08.Name = "TxtCasilla08"
        Me.TxtCasilla08.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla08.Size = New System.Drawing.Size(50, 20)
        Me.TxtCasilla08.TabIndex = 21
        Me.TxtCasilla08.Text = "0,00"
        Me.TxtCasilla08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla08.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla07
        '
        Me.TxtCasilla07.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla07.DataBaseField = "Casilla07"
        Me.TxtCasilla07.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla07.Decimals = CType(2, Byte)
        Me.TxtCasilla07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla07.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla07.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla07.Location = New System.Drawing.Point(419, 80)
        Me.TxtCasilla07.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla07.MaxLength = 16
        Me.TxtCasilla07.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla07.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla07.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla07.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla07.Name = "TxtCasilla07"
        Me.TxtCasilla07.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla07.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla07.TabIndex = 19
        Me.TxtCasilla07.Text = "0,00"
        Me.TxtCasilla07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla07.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla08
        '
        Me.LblCasilla08.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla08.Location = New System.Drawing.Point(538, 80)
        Me.LblCasilla08.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla08.Name = "LblCasilla08"
        Me.LblCasilla08.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla08.TabIndex = 20
        Me.LblCasilla08.Text = "08"
        Me.LblCasilla08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla13
        '
        Me.LblCasilla13.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla13.Location = New System.Drawing.Point(613, 120)
        Me.LblCasilla13.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla13.Name = "LblCasilla13"
        Me.LblCasilla13.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla13.TabIndex = 32
        Me.LblCasilla13.Text = "13"
        Me.LblCasilla13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla13
        '
        Me.TxtCasilla13.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla13.DataBaseField = "Casilla13"
        Me.TxtCasilla13.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla13.Decimals = CType(2, Byte)
        Me.TxtCasilla13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla13.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla13.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla13.Location = New System.Drawing.Point(638, 120)
        Me.TxtCasilla13.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla13.MaxLength = 16
        Me.TxtCasilla13.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla13.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla13.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla13.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla13.Name = "TxtCasilla13"
        Me.TxtCasilla13.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla13.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla13.TabIndex = 33
        Me.TxtCasilla13.Text = "0,00"
        Me.TxtCasilla13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla13.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla14
        '
        Me.LblCasilla14.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla14.Location = New System.Drawing.Point(394, 140)
        Me.LblCasilla14.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla14.Name = "LblCasilla14"
        Me.LblCasilla14.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla14.TabIndex = 35
        Me.LblCasilla14.Text = "14"
        Me.LblCasilla14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla14
        '
        Me.TxtCasilla14.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla14.DataBaseField = "Casilla14"
        Me.TxtCasilla14.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla14.Decimals = CType(2, Byte)
        Me.TxtCasilla14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla14.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla14.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla14.Location = New System.Drawing.Point(419, 140)
        Me.TxtCasilla14.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla14.MaxLength = 16
        Me.TxtCasilla14.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla14.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla14.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla14.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla14.Name = "TxtCasilla14"
        Me.TxtCasilla14.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla14.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla14.TabIndex = 36
        Me.TxtCasilla14.Text = "0,00"
        Me.TxtCasilla14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla14.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla15
        '
        Me.LblCasilla15.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla15.Location = New System.Drawing.Point(613, 140)
        Me.LblCasilla15.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla15.Name = "LblCasilla15"
        Me.LblCasilla15.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla15.TabIndex = 37
        Me.LblCasilla15.Text = "15"
        Me.LblCasilla15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla15
        '
        Me.TxtCasilla15.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla15.DataBaseField = "Casilla15"
        Me.TxtCasilla15.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla15.Decimals = CType(2, Byte)
        Me.TxtCasilla15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla15.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla15.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla15.Location = New System.Drawing.Point(638, 140)
        Me.TxtCasilla15.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla15.MaxLength = 16
        Me.TxtCasilla15.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla15.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla15.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla15.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla15.Name = "TxtCasilla15"
        Me.TxtCasilla15.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla15.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla15.TabIndex = 38
        Me.TxtCasilla15.Text = "0,00"
        Me.TxtCasilla15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla15.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla17
        '
        Me.TxtCasilla17.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla17.DataBaseField = "Casilla17"
        Me.TxtCasilla17.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla17.Decimals = CType(2, Byte)
        Me.TxtCasilla17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla17.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla17.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla17.Location = New System.Drawing.Point(563, 160)
        Me.TxtCasilla17.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla17.MaxLength = 5
        Me.TxtCasilla17.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCasilla17.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtCasilla17.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla17.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla17.Name = "TxtCasilla17"
        Me.TxtCasilla17.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla17.Size = New System.Drawing.Size(50, 20)
        Me.TxtCasilla17.TabIndex = 44
        Me.TxtCasilla17.Text = "0,00"
        Me.TxtCasilla17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla17.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla19
        '
        Me.LblCasilla19.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla19.Location = New System.Drawing.Point(394, 180)
        Me.LblCasilla19.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla19.Name = "LblCasilla19"
        Me.LblCasilla19.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla19.TabIndex = 47
        Me.LblCasilla19.Text = "19"
        Me.LblCasilla19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla19
        '
        Me.TxtCasilla19.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla19.DataBaseField = "Casilla19"
        Me.TxtCasilla19.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla19.Decimals = CType(2, Byte)
        Me.TxtCasilla19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla19.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla19.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla19.Location = New System.Drawing.Point(419, 180)
        Me.TxtCasilla19.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla19.MaxLength = 16
        Me.TxtCasilla19.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla19.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla19.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla19.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla19.Name = "TxtCasilla19"
        Me.TxtCasilla19.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla19.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla19.TabIndex = 48
        Me.TxtCasilla19.Text = "0,00"
        Me.TxtCasilla19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla19.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla20
        '
        Me.LblCasilla20.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla20.Location = New System.Drawing.Point(538, 180)
        Me.LblCasilla20.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla20.Name = "LblCasilla20"
        Me.LblCasilla20.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla20.TabIndex = 49
        Me.LblCasilla20.Text = "20"
        Me.LblCasilla20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla20
        '
        Me.TxtCasilla20.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla20.DataBaseField = "Casilla20"
        Me.TxtCasilla20.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla20.Decimals = CType(2, Byte)
        Me.TxtCasilla20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla20.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla20.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla20.Location = New System.Drawing.Point(563, 180)
        Me.TxtCasilla20.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla20.MaxLength = 5
        Me.TxtCasilla20.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCasilla20.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtCasilla20.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla20.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla20.Name = "TxtCasilla20"
        Me.TxtCasilla20.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla20.Size = New System.Drawing.Size(50, 20)
        Me.TxtCasilla20.TabIndex = 50
        Me.TxtCasilla20.Text = "0,00"
        Me.TxtCasilla20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla20.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla21
        '
        Me.LblCasilla21.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla21.Location = New System.Drawing.Point(613, 180)
        Me.LblCasilla21.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla21.Name = "LblCasilla21"
        Me.LblCasilla21.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla21.TabIndex = 51
        Me.LblCasilla21.Text = "21"
        Me.LblCasilla21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla21
        '
        Me.TxtCasilla21.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla21.DataBaseField = "Casilla21"
        Me.TxtCasilla21.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla21.Decimals = CType(2, Byte)
        Me.TxtCasilla21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla21.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla21.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla21.Location = New System.Drawing.Point(638, 180)
        Me.TxtCasilla21.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla21.MaxLength = 16
        Me.TxtCasilla21.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla21.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla21.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla21.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla21.Name = "TxtCasilla21"
        Me.TxtCasilla21.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla21.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla21.TabIndex = 52
        Me.TxtCasilla21.Text = "0,00"
        Me.TxtCasilla21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla21.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla22
        '
        Me.LblCasilla22.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla22.Location = New System.Drawing.Point(394, 200)
        Me.LblCasilla22.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla22.Name = "LblCasilla22"
        Me.LblCasilla22.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla22.TabIndex = 53
        Me.LblCasilla22.Text = "22"
        Me.LblCasilla22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla22
        '
        Me.TxtCasilla22.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla22.DataBaseField = "Casilla22"
        Me.TxtCasilla22.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla22.Decimals = CType(2, Byte)
        Me.TxtCasilla22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla22.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla22.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla22.Location = New System.Drawing.Point(419, 200)
        Me.TxtCasilla22.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla22.MaxLength = 16
        Me.TxtCasilla22.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla22.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla22.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla22.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla22.Name = "TxtCasilla22"
        Me.TxtCasilla22.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla22.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla22.TabIndex = 54
        Me.TxtCasilla22.Text = "0,00"
        Me.TxtCasilla22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla22.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla23
        '
        Me.LblCasilla23.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla23.Location = New System.Drawing.Point(538, 200)
        Me.LblCasilla23.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla23.Name = "LblCasilla23"
        Me.LblCasilla23.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla23.TabIndex = 55
        Me.LblCasilla23.Text = "23"
        Me.LblCasilla23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla23
        '
        Me.TxtCasilla23.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla23.DataBaseField = "Casilla23"
        Me.TxtCasilla23.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla23.Decimals = CType(2, Byte)
        Me.TxtCasilla23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla23.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla23.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla23.Location = New System.Drawing.Point(563, 200)
        Me.TxtCasilla23.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla23.MaxLength = 5
        Me.TxtCasilla23.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCasilla23.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtCasilla23.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla23.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla23.Name = "TxtCasilla23"
        Me.TxtCasilla23.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla23.Size = New System.Drawing.Size(50, 20)
        Me.TxtCasilla23.TabIndex = 56
        Me.TxtCasilla23.Text = "0,00"
        Me.TxtCasilla23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla23.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla24
        '
        Me.LblCasilla24.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla24.Location = New System.Drawing.Point(613, 200)
        Me.LblCasilla24.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla24.Name = "LblCasilla24"
        Me.LblCasilla24.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla24.TabIndex = 57
        Me.LblCasilla24.Text = "24"
        Me.LblCasilla24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla24
        '
        Me.TxtCasilla24.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla24.DataBaseField = "Casilla24"
        Me.TxtCasilla24.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla24.Decimals = CType(2, Byte)
        Me.TxtCasilla24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla24.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla24.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla24.Location = New System.Drawing.Point(638, 200)
        Me.TxtCasilla24.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla24.MaxLength = 16
        Me.TxtCasilla24.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla24.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla24.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla24.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla24.Name = "TxtCasilla24"
        Me.TxtCasilla24.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla24.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla24.TabIndex = 58
        Me.TxtCasilla24.Text = "0,00"
        Me.TxtCasilla24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla24.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla26
        '
        Me.LblCasilla26.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla26.Location = New System.Drawing.Point(613, 220)
        Me.LblCasilla26.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla26.Name = "LblCasilla26"
        Me.LblCasilla26.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla26.TabIndex = 62
        Me.LblCasilla26.Text = "26"
        Me.LblCasilla26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla27
        '
        Me.LblCasilla27.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla27.Location = New System.Drawing.Point(613, 260)
        Me.LblCasilla27.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla27.Name = "LblCasilla27"
        Me.LblCasilla27.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla27.TabIndex = 65
        Me.LblCasilla27.Text = "27"
        Me.LblCasilla27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla27
        '
        Me.TxtCasilla27.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla27.DataBaseField = ""
        Me.TxtCasilla27.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla27.Decimals = CType(2, Byte)
        Me.TxtCasilla27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla27.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla27.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla27.Location = New System.Drawing.Point(638, 260)
        Me.TxtCasilla27.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla27.MaxLength = 16
        Me.TxtCasilla27.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla27.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla27.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla27.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla27.Name = "TxtCasilla27"
        Me.TxtCasilla27.ReadOnly = True
        Me.TxtCasilla27.ReadOnlyBackColor = System.Drawing.Color.Thistle
        Me.TxtCasilla27.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla27.TabIndex = 66
        Me.TxtCasilla27.TabStop = False
        Me.TxtCasilla27.Text = "0,00"
        Me.TxtCasilla27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla27.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblTitulo10
        '
        Me.LblTitulo10.AutoSize = True
        Me.TlpDevengado.SetColumnSpan(Me.LblTitulo10, 2)
        Me.LblTitulo10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo10.Location = New System.Drawing.Point(13, 100)
        Me.LblTitulo10.Name = "LblTitulo10"
        Me.LblTitulo10.Size = New System.Drawing.Size(378, 20)
        Me.LblTitulo10.TabIndex = 24
        Me.LblTitulo10.Text = "Adquisiciones intracomunitarias de bienes y servicios"
        Me.LblTitulo10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBaseDevengado
        '
        Me.LblBaseDevengado.AutoSize = True
        Me.LblBaseDevengado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBaseDevengado.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LblBaseDevengado.Location = New System.Drawing.Point(422, 10)
        Me.LblBaseDevengado.Name = "LblBaseDevengado"
        Me.LblBaseDevengado.Size = New System.Drawing.Size(113, 30)
        Me.LblBaseDevengado.TabIndex = 1
        Me.LblBaseDevengado.Text = "Base Imponible"
        Me.LblBaseDevengado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitulo12
        '
        Me.LblTitulo12.AutoSize = True
        Me.TlpDevengado.SetColumnSpan(Me.LblTitulo12, 2)
        Me.LblTitulo12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo12.Location = New System.Drawing.Point(13, 120)
        Me.LblTitulo12.Name = "LblTitulo12"
        Me.LblTitulo12.Size = New System.Drawing.Size(378, 20)
        Me.LblTitulo12.TabIndex = 29
        Me.LblTitulo12.Text = "Otras operaciones con inversión del sujeto pasivo"
        Me.LblTitulo12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo14
        '
        Me.LblTitulo14.AutoSize = True
        Me.TlpDevengado.SetColumnSpan(Me.LblTitulo14, 2)
        Me.LblTitulo14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo14.Location = New System.Drawing.Point(13, 140)
        Me.LblTitulo14.Name = "LblTitulo14"
        Me.LblTitulo14.Size = New System.Drawing.Size(378, 20)
        Me.LblTitulo14.TabIndex = 34
        Me.LblTitulo14.Text = "Modificación bases y cuotas"
        Me.LblTitulo14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblRecargo
        '
        Me.LblRecargo.AutoSize = True
        Me.LblRecargo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRecargo.Location = New System.Drawing.Point(13, 180)
        Me.LblRecargo.Name = "LblRecargo"
        Me.LblRecargo.Size = New System.Drawing.Size(343, 20)
        Me.LblRecargo.TabIndex = 39
        Me.LblRecargo.Text = "Recargo de Equivalencia"
        Me.LblRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo25
        '
        Me.LblTitulo25.AutoSize = True
        Me.LblTitulo25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo25.Location = New System.Drawing.Point(13, 220)
        Me.LblTitulo25.Name = "LblTitulo25"
        Me.LblTitulo25.Size = New System.Drawing.Size(343, 20)
        Me.LblTitulo25.TabIndex = 59
        Me.LblTitulo25.Text = "Modificaciones bases y cuotas del recargo de equivalencia"
        Me.LblTitulo25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo27
        '
        Me.LblTitulo27.AutoSize = True
        Me.TlpDevengado.SetColumnSpan(Me.LblTitulo27, 6)
        Me.LblTitulo27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo27.Location = New System.Drawing.Point(13, 260)
        Me.LblTitulo27.Name = "LblTitulo27"
        Me.LblTitulo27.Size = New System.Drawing.Size(597, 20)
        Me.LblTitulo27.TabIndex = 64
        Me.LblTitulo27.Text = "Total cuota devengada (03 + 06 + 09 + 11 + 13 + 15 + 18 + 21 + 24 + 26)"
        Me.LblTitulo27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblLlave1
        '
        Me.LblLlave1.AutoSize = True
        Me.LblLlave1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLlave1.Font = New System.Drawing.Font("Microsoft Sans Serif", 34.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLlave1.Location = New System.Drawing.Point(359, 40)
        Me.LblLlave1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLlave1.Name = "LblLlave1"
        Me.LblLlave1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.TlpDevengado.SetRowSpan(Me.LblLlave1, 3)
        Me.LblLlave1.Size = New System.Drawing.Size(35, 60)
        Me.LblLlave1.TabIndex = 5
        Me.LblLlave1.Text = "{"
        Me.LblLlave1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(62, 60)
        Me.TxtCodigo.MaxLength = 4
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(50, 20)
        Me.TxtCodigo.TabIndex = 4
        '
        'LblPeriodo
        '
        Me.LblPeriodo.AutoSize = True
        Me.LblPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeriodo.Location = New System.Drawing.Point(115, 44)
        Me.LblPeriodo.Name = "LblPeriodo"
        Me.LblPeriodo.Size = New System.Drawing.Size(43, 13)
        Me.LblPeriodo.TabIndex = 5
        Me.LblPeriodo.Text = "Periodo"
        Me.LblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = CType(2020D, Decimal)
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(12, 60)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(44, 20)
        Me.TxtEjercicio.TabIndex = 2
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "2.020"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEjercicio.Value = New Decimal(New Integer() {2020, 0, 0, 0})
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(9, 44)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(47, 13)
        Me.LblEjercicio.TabIndex = 1
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbPeriodo
        '
        Me.CmbPeriodo.BackColor = System.Drawing.Color.Empty
        Me.CmbPeriodo.ContentType = Pribeza.WinForms.DbContentType.Index
        Me.CmbPeriodo.DataBaseField = "Periodo"
        Me.CmbPeriodo.DataBaseValue = -1
        Me.CmbPeriodo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPeriodo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPeriodo.Items.AddRange(New Object() {"Primer Trimestre", "Segundo Trimestre", "Tercer Trimestre", "Cuarto Trimestre", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.CmbPeriodo.Location = New System.Drawing.Point(118, 60)
        Me.CmbPeriodo.Name = "CmbPeriodo"
        Me.CmbPeriodo.RelatedForm = Nothing
        Me.CmbPeriodo.Size = New System.Drawing.Size(242, 21)
        Me.CmbPeriodo.TabIndex = 6
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(64, 44)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(18, 13)
        Me.LblCodigo.TabIndex = 3
        Me.LblCodigo.Text = "ID"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpDeducible
        '
        Me.TlpDeducible.BackColor = System.Drawing.Color.Transparent
        Me.TlpDeducible.BackgroundImage = CType(resources.GetObject("TlpDeducible.BackgroundImage"), System.Drawing.Image)
        Me.TlpDeducible.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TlpDeducible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpDeducible.ColumnCount = 5
        Me.TlpDeducible.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpDeducible.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpDeducible.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TlpDeducible.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpDeducible.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TlpDeducible.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpDeducible.Controls.Add(Me.LblTitulo44, 0, 10)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo43, 0, 9)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo32, 0, 3)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo30, 0, 2)
        Me.TlpDeducible.Controls.Add(Me.LblCuotaDeducible, 4, 0)
        Me.TlpDeducible.Controls.Add(Me.LblDeducible, 0, 0)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla28, 1, 1)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla44, 4, 10)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla41, 4, 7)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla31, 4, 2)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla29, 4, 1)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla40, 2, 7)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla41, 3, 7)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla36, 2, 5)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla31, 3, 2)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla40, 1, 7)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla28, 2, 1)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla36, 1, 5)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla30, 2, 2)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla35, 4, 4)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla35, 3, 4)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla29, 3, 1)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla34, 2, 4)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla30, 1, 2)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla34, 1, 4)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo28, 0, 1)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla33, 4, 3)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla32, 1, 3)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla33, 3, 3)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla32, 2, 3)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla37, 3, 5)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla37, 4, 5)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla38, 1, 6)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla38, 2, 6)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla39, 3, 6)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla39, 4, 6)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla42, 3, 8)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla42, 4, 8)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla43, 3, 9)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla43, 4, 9)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla44, 3, 10)
        Me.TlpDeducible.Controls.Add(Me.LblCasilla45, 3, 12)
        Me.TlpDeducible.Controls.Add(Me.TxtCasilla45, 4, 12)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo34, 0, 4)
        Me.TlpDeducible.Controls.Add(Me.LblBaseDeducible, 2, 0)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo36, 0, 5)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo38, 0, 6)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo40, 0, 7)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo42, 0, 8)
        Me.TlpDeducible.Controls.Add(Me.LblTitulo45, 0, 12)
        Me.TlpDeducible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpDeducible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpDeducible.Location = New System.Drawing.Point(757, 3)
        Me.TlpDeducible.Name = "TlpDeducible"
        Me.TlpDeducible.Padding = New System.Windows.Forms.Padding(10)
        Me.TlpDeducible.RowCount = 14
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDeducible.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDeducible.Size = New System.Drawing.Size(706, 290)
        Me.TlpDeducible.TabIndex = 1
        '
        'LblTitulo44
        '
        Me.LblTitulo44.AutoSize = True
        Me.TlpDeducible.SetColumnSpan(Me.LblTitulo44, 3)
        Me.LblTitulo44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo44.Location = New System.Drawing.Point(13, 220)
        Me.LblTitulo44.Name = "LblTitulo44"
        Me.LblTitulo44.Size = New System.Drawing.Size(559, 20)
        Me.LblTitulo44.TabIndex = 44
        Me.LblTitulo44.Text = "Regularización por aplicación del porcentaje definitivo de prorrata (sólo 4T o me" & _
    "s 12)"
        Me.LblTitulo44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo43
        '
        Me.LblTitulo43.AutoSize = True
        Me.TlpDeducible.SetColumnSpan(Me.LblTitulo43, 3)
        Me.LblTitulo43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo43.Location = New System.Drawing.Point(13, 200)
        Me.LblTitulo43.Name = "LblTitulo43"
        Me.LblTitulo43.Size = New System.Drawing.Size(559, 20)
        Me.LblTitulo43.TabIndex = 41
        Me.LblTitulo43.Text = "Regularización inversiones"
        Me.LblTitulo43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo32
        '
        Me.LblTitulo32.AutoSize = True
        Me.LblTitulo32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo32.Location = New System.Drawing.Point(13, 80)
        Me.LblTitulo32.Name = "LblTitulo32"
        Me.LblTitulo32.Size = New System.Drawing.Size(420, 20)
        Me.LblTitulo32.TabIndex = 13
        Me.LblTitulo32.Text = "Por cuotas soportadas en las importaciones de bienes corrientes"
        Me.LblTitulo32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo30
        '
        Me.LblTitulo30.AutoSize = True
        Me.LblTitulo30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo30.Location = New System.Drawing.Point(13, 60)
        Me.LblTitulo30.Name = "LblTitulo30"
        Me.LblTitulo30.Size = New System.Drawing.Size(420, 20)
        Me.LblTitulo30.TabIndex = 8
        Me.LblTitulo30.Text = "Por cuotas soportadas en operaciones interiores con bienes de inversión"
        Me.LblTitulo30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCuotaDeducible
        '
        Me.LblCuotaDeducible.AutoSize = True
        Me.LblCuotaDeducible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuotaDeducible.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LblCuotaDeducible.Location = New System.Drawing.Point(603, 10)
        Me.LblCuotaDeducible.Name = "LblCuotaDeducible"
        Me.LblCuotaDeducible.Size = New System.Drawing.Size(88, 30)
        Me.LblCuotaDeducible.TabIndex = 2
        Me.LblCuotaDeducible.Text = "Cuota"
        Me.LblCuotaDeducible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDeducible
        '
        Me.LblDeducible.BackColor = System.Drawing.Color.White
        Me.LblDeducible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
End Namespace
