Namespace Maestros.Clientes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Clientes y Proveedores", "Gestión de Acreedores")> _
Partial Public Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend gives the rest of the assembly access to this field, and WithEvents lets methods of
    ''' this class handle its events through Handles clauses.
    ''' </summary>
    Friend WithEvents CmdSearchCuentaSuplidos As Pribeza.WinForms.SearchButton
    Friend WithEvents LblNombreCuentaSuplidos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreCuentaSuplidos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblComentarioSuplidos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtComentarioSuplidos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TsbExtracto As ToolStripButton
    Friend WithEvents ClNotasContacto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents LblGrupoCompras As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreGrupo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtGrupoCompras As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreGrupo As FENLEREN.Windows.BaseControls.TextBox
    ''' <summary>
    ''' Unlike the controls around it, this field holds a data component, not a control, yet its
    ''' events can still be bound with Handles.
    ''' </summary>
    Friend WithEvents TGruposCompra As FENLEREN.Data.Maestros.Clientes.GruposCompra
    Friend WithEvents CmdBuscaGrupoCompras As Pribeza.WinForms.SearchButton
    Friend WithEvents CmbTipoNif As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTipoNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TbpRecibos As TabPage
    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches Handles-bound methods from the old
    ''' object and attaches them to the new one, so replacing these column headers keeps any
    ''' handlers working.
    ''' </summary>
    Friend WithEvents ClRPGVto As ColumnHeader
    Friend WithEvents ClRPnVto As ColumnHeader
End Class
End Namespace
