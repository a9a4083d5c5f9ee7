Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgBackup
    Inherits FENLEREN.Windows.Components.BaseDialog

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgBackup))
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.PgBar = New System.Windows.Forms.ProgressBar()
        Me.LblAviso2 = New FENLEREN.Windows.BaseControls.Label()
        Me.PnAvisos = New System.Windows.Forms.Panel()
        Me.LblAviso3 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAviso1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblUbicacion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtUbicacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdOpen = New System.Windows.Forms.Button()
        Me.CmdBackup = New System.Windows.Forms.Button()
        Me.LblStatus = New FENLEREN.Windows.BaseControls.Label()
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PnAvisos.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.Location = New System.Drawing.Point(603, 212)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(108, 26)
        Me.CmdExit.TabIndex = 7
        Me.CmdExit.Text = "Salir"
        Me.CmdExit.UseVisualStyleBackColor = True
        '
        'PgBar
        '
        Me.PgBar.Location = New System.Drawing.Point(175, 212)
        Me.PgBar.Name = "PgBar"
        Me.PgBar.Size = New System.Drawing.Size(308, 26)
        Me.PgBar.TabIndex = 5
        Me.PgBar.Visible = False
        '
        'LblAviso2
        '
        Me.LblAviso2.BackColor = System.Drawing.SystemColors.Control
        Me.LblAviso2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAviso2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAviso2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAviso2.Location = New System.Drawing.Point(0, 38)
        Me.LblAviso2.Name = "LblAviso2"
        Me.LblAviso2.Size = New System.Drawing.Size(697, 38)
        Me.LblAviso2.TabIndex = 1
        Me.LblAviso2.Text = "Este proceso realiza una copia de seguridad de sus datos de aplicación, no de la " & _
    "aplicación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para conservar una copia de la aplicación guarde los archivos de ins" & _
    "talación y su número de licencia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblAviso2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnAvisos
        '
        Me.PnAvisos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnAvisos.BackColor = System.Drawing.Color.Navy
        Me.PnAvisos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnAvisos.Controls.Add(Me.LblAviso3)
        Me.PnAvisos.Controls.Add(Me.LblAviso2)
        Me.PnAvisos.Controls.Add(Me.LblAviso1)
        Me.PnAvisos.Location = New System.Drawing.Point(12, 12)
        Me.PnAvisos.Name = "PnAvisos"
        Me.PnAvisos.Size = New System.Drawing.Size(699, 142)
        Me.PnAvisos.TabIndex = 0
        '
        'LblAviso3
        '
        Me.LblAviso3.BackColor = System.Drawing.SystemColors.Control
        Me.LblAviso3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAviso3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAviso3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAviso3.Location = New System.Drawing.Point(0, 76)
        Me.LblAviso3.Name = "LblAviso3"
        Me.LblAviso3.Size = New System.Drawing.Size(697, 57)
        Me.LblAviso3.TabIndex = 2
        Me.LblAviso3.Text = resources.GetString("LblAviso3.Text")
        Me.LblAviso3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAviso1
        '
        Me.LblAviso1.BackColor = System.Drawing.SystemColors.Control
        Me.LblAviso1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAviso1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAviso1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAviso1.Location = New System.Drawing.Point(0, 0)
        Me.LblAviso1.Name = "LblAviso1"
        Me.LblAviso1.Size = New System.Drawing.Size(697, 38)
        Me.LblAviso1.TabIndex = 0
        Me.LblAviso1.Text = "¡AVISO!"
        Me.LblAviso1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUbicacion
        '
        Me.LblUbicacion.AutoSize = True
        Me.LblUbicacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblUbicacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUbicacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUbicacion.Location = New System.Drawing.Point(12, 173)
        Me.LblUbicacion.Name = "LblUbicacion"
        Me.LblUbicacion.Size = New System.Drawing.Size(157, 13)
        Me.LblUbicacion.TabIndex = 1
        Me.LblUbicacion.Text = "Ubicación del archivo de copia:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblUbicacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUbicacion
        '
        Me.TxtUbicacion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtUbicacion.DataBaseField = Nothing
        Me.TxtUbicacion.DataBaseValue = ""
        Me.TxtUbicacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtUbicacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtUbicacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUbicacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtUbicacion.Location = New System.Drawing.Point(175, 170)
        Me.TxtUbicacion.Name = "TxtUbicacion"
        Me.TxtUbicacion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtUbicacion.RelatedForm = Nothing
        Me.TxtUbicacion.RelatedTable = Nothing
        Me.TxtUbicacion.Size = New System.Drawing.Size(458, 20)
        Me.TxtUbicacion.TabIndex = 2
        '
        'CmdOpen
        '
        Me.CmdOpen.Image = My.Resources.Resources.OpenFile_Small
        Me.CmdOpen.Location = New System.Drawing.Point(639, 167)
        Me.CmdOpen.Name = "CmdOpen"
        Me.CmdOpen.Size = New System.Drawing.Size(72, 23)
        Me.CmdOpen.TabIndex = 3
        Me.CmdOpen.Text = "Abrir"
        Me.CmdOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdOpen.UseVisualStyleBackColor = True
        '
        'CmdBackup
        '
        Me.CmdBackup.Location = New System.Drawing.Point(489, 212)
        Me.CmdBackup.Name = "CmdBackup"
        Me.CmdBackup.Size = New System.Drawing.Size(108, 26)
        Me.CmdBackup.TabIndex = 6
        Me.CmdBackup.Text = "Realizar Copia"
        Me.CmdBackup.UseVisualStyleBackColor = True
        '
        'LblStatus
        '
        Me.LblStatus.BackColor = System.Drawing.SystemColors.Control
        Me.LblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblStatus.Location = New System.Drawing.Point(172, 193)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(311, 16)
        Me.LblStatus.TabIndex = 4
        Me.LblStatus.Text = "Ubicación del archivo de copia:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblStatus.Visible = False
        '
        'SaveDialog
        '
        Me.SaveDialog.DefaultExt = "bak"
        Me.SaveDialog.Filter = "Archivos de Backup|*.bak|Todos los Archivos|*.*"
        Me.SaveDialog.Title = "Seleccione la ubicación del archivo de Backup"
        '
        'DlgBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 250)
        Me.Controls.Add(Me.CmdOpen)
        Me.Controls.Add(Me.TxtUbicacion)
        Me.Controls.Add(Me.LblStatus)
        Me.Controls.Add(Me.LblUbicacion)
        Me.Controls.Add(Me.PnAvisos)
        Me.Controls.Add(Me.PgBar)
        Me.Controls.Add(Me.CmdBackup)
        Me.Controls.Add(Me.CmdExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copia de seguridad de la Base de datos"
        Me.PnAvisos.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents PgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LblAviso2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents PnAvisos As System.Windows.Forms.Panel
    Friend WithEvents LblAviso3 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblAviso1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblUbicacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtUbicacion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdOpen As System.Windows.Forms.Button
    Friend WithEvents CmdBackup As System.Windows.Forms.Button
    Friend WithEvents LblStatus As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
End Class
End Namespace
