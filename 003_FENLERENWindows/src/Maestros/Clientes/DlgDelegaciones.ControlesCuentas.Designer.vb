Namespace Maestros.Clientes
Partial Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents CmbPlantillaFactura As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblCuentasContables As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents Row13 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblCuentaCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreCuentaCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblContrapartida As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreContrapartida As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCuentaEfectos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreCuentaEfectos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCuentaIRPF As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreCuentaIRPF As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCuentaCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchCuentaCliente As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreCuentaCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtContrapartida As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreContrapartida As FENLEREN.Windows.BaseControls.TextBox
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
    Protected Friend WithEvents Row14 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblVacaciones As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblHorarios As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents Row11 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblPoblacionFact As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCpFact As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblProvinciaFact As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblPaisFact As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdSearchPoblaFact As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtCpFact As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmbPoblacionFact As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbProvinciaFact As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents CmbPaisFact As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblDomicilioFact As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtDomicilioFact As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblEnvioFras As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents DgvDtosCliente As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClDtosFamilia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreFamilia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosSubFamilia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreSubFamilia As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosTipo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreTipo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosModelo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreModelo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosMarca As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDtosNombreMarca As Pribeza.WinForms.DGVTextBoxColumn
End Class
End Namespace
