Namespace Herramientas.AuditTrail
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAuditTrail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAuditTrail))
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsBuscar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsBorrar = New System.Windows.Forms.ToolStripButton()
        Me.TsConfigurar = New System.Windows.Forms.ToolStripButton()
        Me.MainLayOut = New System.Windows.Forms.TableLayoutPanel()
        Me.Lblbusqueda = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblDetalle = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstBusqueda = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClIDMaestro = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClIDTabla = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClUsuario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClEquipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClEsquema = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTabla = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClIDRegistro = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClComentario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstDetalle = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClColumna = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClValorAnterior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClValorPosterior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MainToolStrip.SuspendLayout()
        Me.MainLayOut.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsBuscar, Me.ToolStripSeparator1, Me.TsBorrar, Me.TsConfigurar})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.MainToolStrip.Size = New System.Drawing.Size(800, 31)
        Me.MainToolStrip.TabIndex = 0
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'TsBuscar
        '
        Me.TsBuscar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.TsBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBuscar.Name = "TsBuscar"
        Me.TsBuscar.Size = New System.Drawing.Size(145, 28)
        Me.TsBuscar.Text = "Buscar en el Historial"
        Me.TsBuscar.ToolTipText = "Muestra un diálogo para introducir los filtros de búsqueda en el historial (F3)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por favor, sea cuidadoso, el historial tiene " & _
            "un tamaño considerable y pude ser un proceso muy lento."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsBorrar
        '
        Me.TsBorrar.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.TsBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBorrar.Name = "TsBorrar"
        Me.TsBorrar.Size = New System.Drawing.Size(124, 28)
        Me.TsBorrar.Text = "Borrar Audit Trail"
        Me.TsBorrar.ToolTipText = "Muestra un diálogo para borrar el historial de cambios (F12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por favor, sea cuidadoso, el borrado de da" & _
            "tos de esta herramienta no es reversible." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TsConfigurar
        '
        Me.TsConfigurar.Image = Global.FENLEREN.Windows.My.Resources.Resources.configure
        Me.TsConfigurar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsConfigurar.Name = "TsConfigurar"
        Me.TsConfigurar.Size = New System.Drawing.Size(149, 28)
        Me.TsConfigurar.Text = "Configurar Audit Trail"
        Me.TsConfigurar.ToolTipText = "Muestra un diálogo de configuración que permite indicar los campos y acciones que " & _
            "se almacenan en el Audit Trail."
        '
        'MainLayOut
        '
        Me.MainLayOut.ColumnCount = 1
        Me.MainLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayOut.Controls.Add(Me.Lblbusqueda, 0, 0)
        Me.MainLayOut.Controls.Add(Me.LblDetalle, 0, 2)
        Me.MainLayOut.Controls.Add(Me.LstBusqueda, 0, 1)
        Me.MainLayOut.Controls.Add(Me.LstDetalle, 0, 3)
        Me.MainLayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayOut.Location = New System.Drawing.Point(0, 31)
        Me.MainLayOut.Name = "MainLayOut"
        Me.MainLayOut.Padding = New System.Windows.Forms.Padding(5)
        Me.MainLayOut.RowCount = 4
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayOut.Size = New System.Drawing.Size(800, 419)
        Me.MainLayOut.TabIndex = 1
        '
        'Lblbusqueda
        '
        Me.Lblbusqueda.AutoSize = True
        Me.Lblbusqueda.BackColor = System.Drawing.Color.LightGreen
        Me.Lblbusqueda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblbusqueda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lblbusqueda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lblbusqueda.ForeColor = System.Drawing.Color.Navy
        Me.Lblbusqueda.Location = New System.Drawing.Point(8, 5)
        Me.Lblbusqueda.Name = "Lblbusqueda"
        Me.Lblbusqueda.Size = New System.Drawing.Size(784, 24)
        Me.Lblbusqueda.TabIndex = 0
        Me.Lblbusqueda.Text = "Resultado de la búsqueda"
        Me.Lblbusqueda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDetalle
        '
        Me.LblDetalle.AutoSize = True
        Me.LblDetalle.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetalle.ForeColor = System.Drawing.Color.Navy
        Me.LblDetalle.Location = New System.Drawing.Point(8, 209)
        Me.LblDetalle.Name = "LblDetalle"
        Me.LblDetalle.Size = New System.Drawing.Size(784, 24)
        Me.LblDetalle.TabIndex = 2
        Me.LblDetalle.Text = "Detalle de cambios para el resultado seleccionado"
        Me.LblDetalle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstBusqueda
        '
        Me.LstBusqueda.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFecha, Me.ClIDMaestro, Me.ClIDTabla, Me.ClUsuario, Me.ClEquipo, Me.ClEsquema, Me.ClTabla, Me.ClTipo, Me.ClIDRegistro, Me.ClComentario})
        Me.LstBusqueda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstBusqueda.FullRowSelect = True
        Me.LstBusqueda.HideSelection = False
        Me.LstBusqueda.Location = New System.Drawing.Point(8, 32)
        Me.LstBusqueda.MultiSelect = False
        Me.LstBusqueda.Name = "LstBusqueda"
        Me.LstBusqueda.Size = New System.Drawing.Size(784, 174)
        Me.LstBusqueda.TabIndex = 1
        Me.LstBusqueda.UseCompatibleStateImageBehavior = False
        Me.LstBusqueda.View = System.Windows.Forms.View.Details
        Me.LstBusqueda.VirtualMode = True
        '
        'ClFecha
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClFecha, "Fecha y hora en la que se produce el cambio en la base de datos")
        Me.LstBusqueda.SetSortDataType(Me.ClFecha, "DateTime")
        Me.ClFecha.Text = "Fecha"
        '
        'ClIDMaestro
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClIDMaestro, "Identificador Maestro. Todos los registros que comparten el mismo identificador han" & _
                " sido modificados en la misma transacción.")
        Me.LstBusqueda.SetSortDataType(Me.ClIDMaestro, "String")
        Me.ClIDMaestro.Text = "ID Maestro"
        '
        'ClIDTabla
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClIDTabla, "Identificador de Tabla. Será un identificador único por cada operación realizada, en " & _
                "cada ID de registro de cada tabla que se incluya en un ClIDMaestro.")
        Me.LstBusqueda.SetSortDataType(Me.ClIDTabla, "String")
        Me.ClIDTabla.Text = "ID Tabla"
        '
        'ClUsuario
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClUsuario, "Usuario de la aplicación que ha realizado el proceso. Si el proceso se ha llevado a " & _
                "cabo por fuera de la aplicación, se indica el usuario SQL que ha iniciado la con" & _
                "exión con la base de datos.")
        Me.LstBusqueda.SetSortDataType(Me.ClUsuario, "String")
        Me.ClUsuario.Text = "Usuario"
        '
        'ClEquipo
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClEquipo, "Nombre del Equipo cliente desde el cuál se han realizado las operaciones.")
        Me.LstBusqueda.SetSortDataType(Me.ClEquipo, "String")
        Me.ClEquipo.Text = "Ordenador"
        Me.ClEquipo.Width = 83
        '
        'ClEsquema
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClEsquema, "Esquema de la base de datos en la que se produce el cambio.")
        Me.LstBusqueda.SetSortDataType(Me.ClEsquema, "String")
        Me.ClEsquema.Text = "Esquema"
        '
        'ClTabla
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClTabla, "Nombre de la tabla en la base de datos en la cuál se produce el cambio.")
        Me.LstBusqueda.SetSortDataType(Me.ClTabla, "String")
        Me.ClTabla.Text = "Tabla"
        '
        'ClTipo
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClTipo, "Tipo de actualización que se ha ejecutado en el motor de la base de datos")
        Me.LstBusqueda.SetSortDataType(Me.ClTipo, "String")
        Me.ClTipo.Text = "Tipo"
        '
        'ClIDRegistro
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClIDRegistro, "Identificador del registro que ha sido modificado.")
        Me.LstBusqueda.SetSortDataType(Me.ClIDRegistro, "String")
        Me.ClIDRegistro.Text = "ID Registro"
        Me.ClIDRegistro.Width = 89
        '
        'ClComentario
        '
        Me.LstBusqueda.SetHeaderToolTip(Me.ClComentario, "Comentario proporcionado por el programador. Permite agrupar varias operaciones qu" & _
                "e pertenecen a algún proceso automático desdencadenado desde la aplicación.")
        Me.LstBusqueda.SetSortDataType(Me.ClComentario, "String")
        Me.ClComentario.Text = "Comentario"
        Me.ClComentario.Width = 119
        '
        'LstDetalle
        '
        Me.LstDetalle.AllowRemove = False
        Me.LstDetalle.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClColumna, Me.ClValorAnterior, Me.ClValorPosterior})
        Me.LstDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetalle.FullRowSelect = True
        Me.LstDetalle.HideSelection = False
        Me.LstDetalle.Location = New System.Drawing.Point(8, 236)
        Me.LstDetalle.MultiSelect = False
        Me.LstDetalle.Name = "LstDetalle"
        Me.LstDetalle.Size = New System.Drawing.Size(784, 175)
        Me.LstDetalle.TabIndex = 3
        Me.LstDetalle.UseCompatibleStateImageBehavior = False
        Me.LstDetalle.View = System.Windows.Forms.View.Details
        Me.LstDetalle.VirtualMode = True
        '
        'ClColumna
        '
        Me.LstDetalle.SetHeaderToolTip(Me.ClColumna, "Indica el nombre de la columna SQL que ha sido modificada. Solo se mostrarán aquel" & _
                "las columnas que hayan sufrido algún cambio.")
        Me.LstDetalle.SetSortDataType(Me.ClColumna, "String")
        Me.ClColumna.Text = "Nombre de Campo"
        Me.ClColumna.Width = 117
        '
        'ClValorAnterior
        '
        Me.LstDetalle.SetHeaderToolTip(Me.ClValorAnterior, "Indica el valor que contenía el campo antes de realizar la operación. Por favor, co" & _
                "nsidere que los valores nulos se muestran como valores en blanco.")
        Me.LstDetalle.SetSortDataType(Me.ClValorAnterior, "String")
        Me.ClValorAnterior.Text = "Valor Anterior"
        Me.ClValorAnterior.Width = 233
        '
        'ClValorPosterior
        '
        Me.LstDetalle.SetHeaderToolTip(Me.ClValorPosterior, "Indica el valor que contiene el campo después de realizar la operación. Por favor," & _
                " considere que los valores nulos se muestran como valores en blanco.")
        Me.LstDetalle.SetSortDataType(Me.ClValorPosterior, "String")
        Me.ClValorPosterior.Text = "Valor Posterior"
        Me.ClValorPosterior.Width = 315
        '
        'FrmAuditTrail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.MainLayOut)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAuditTrail"
        Me.Text = "Audit Trail (Historial de cambios)"
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.MainLayOut.ResumeLayout(False)
        Me.MainLayOut.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents MainLayOut As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Lblbusqueda As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblDetalle As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LstBusqueda As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents LstDetalle As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClUsuario As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClEquipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClEsquema As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClTabla As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClTipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClIDRegistro As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClComentario As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClColumna As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClValorAnterior As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClValorPosterior As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsConfigurar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClIDMaestro As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClIDTabla As System.Windows.Forms.ColumnHeader
End Class
End Namespace
