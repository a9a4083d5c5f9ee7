Namespace Maestros.Clientes
Partial Public Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents TxtCuentaEfectos As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCuentaEfectos As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCuentaIRPF As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCuentaIRPF As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtComentarioCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtComentarioEfectos As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents txtComentarioContrapartida As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtComentarioIRPF As FENLEREN.Windows.BaseControls.TextBox

    Protected Friend WithEvents LblComentarioCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblComentarioEfectos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblComentarioContrapartida As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblComentarioIRPF As FENLEREN.Windows.BaseControls.Label

    Protected Friend WithEvents CmdSearchCuentaEfectos As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdSearchCuentaIRPF As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdSearchContrapartida As Pribeza.WinForms.SearchButton

    Protected Friend WithEvents Row25 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblVacaciones As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblHorarios As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents DgvVacaciones As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClVacacionesFechaInicio As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents ClVacacionesFechaFin As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents DgvHorarios As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClHorariosDia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClHorariosInicio As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClHorariosFin As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TCentrosAdmin As FENLEREN.Data.Maestros.Clientes.CentrosAdministrativos
    Protected Friend WithEvents TVacaciones As FENLEREN.Data.Maestros.Clientes.VacacionesCliente
    Protected Friend WithEvents THorarios As FENLEREN.Data.Maestros.Clientes.HorariosCliente


    Protected Friend WithEvents TbgPresuPed As System.Windows.Forms.TabPage
    Protected Friend WithEvents PresuPedLayOut As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LstPresupuestos As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents LstPedidos As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents LblListaPresupuestos As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblListaPedidos As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblDetallePresPed As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TPGC As FENLEREN.Data.Maestros.Contabilidad.PGC
    Protected Friend WithEvents TbHistVentas As System.Windows.Forms.TabPage
    Protected Friend WithEvents LoHistVentas As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblHistVentas As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LstHistoricoVentas As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClHvArticulo As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvNombre As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvComercial As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvVariante As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvUdMedida As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvUnidades As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvPrecio As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvDto1 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvDto2 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvDto3 As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvPNeto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClHvRef As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents LblDetalleVentas As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LstDetalleVentas As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClDvAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDvVendedor As System.Windows.Forms.ColumnHeader
End Class
End Namespace
