Namespace Movimientos.Produccion
Partial Class FrmPartesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    Friend WithEvents LblUbicacion As Label
    Friend WithEvents LblVariante As Label
    Friend WithEvents LblNombreVariante As Label
    Friend WithEvents LblUndMedida As Label
    Friend WithEvents LblDescripcion As Label
    Friend WithEvents TxtDescripcionArticulo As BaseControls.TextBox
    Friend WithEvents TxtLote As BaseControls.TextBox
    Friend WithEvents TxtCaducidad As BaseControls.DatePicker
    Friend WithEvents TxtNombreVariante As BaseControls.TextBox
    Friend WithEvents CmbUndMedida As BaseControls.ComboBox
    Friend WithEvents Row04 As TableLayoutPanel
    Friend WithEvents TxtCosteHoraMaq As BaseControls.NumericTextBox
    Friend WithEvents LblCosteMaquina As Label
    Friend WithEvents TxtTiempoMaq As BaseControls.NumericTextBox
    Friend WithEvents LblHorasMaquina As Label
    Friend WithEvents LblFinMaquina As Label
    Friend WithEvents LblInicioMaquina As Label
    Protected Friend WithEvents CmdSearchMaquina As Pribeza.WinForms.SearchButton
    Friend WithEvents LblMaquina As Label
    Friend WithEvents LblNombreMaquina As Label
    Friend WithEvents TxtMaquina As BaseControls.TextBox
    Friend WithEvents TxtNombreMaquina As BaseControls.TextBox
    Friend WithEvents PnInvisibleDeApoyo As Panel
    Friend WithEvents TxtLinPedCliente As BaseControls.TextBox
    Friend WithEvents LblCosteHoraOperario As Label
    Friend WithEvents LblHorasOperario As Label
    Friend WithEvents LblFinOperario As Label
    Friend WithEvents LblInicioOperario As Label
    Friend WithEvents TxtCosteHoraOp As BaseControls.NumericTextBox
    Friend WithEvents TxtTiempoOp As BaseControls.NumericTextBox
    Friend WithEvents TMaquinas As Global.FENLEREN.Data.Maestros.Produccion.Maquinas
    Friend WithEvents TxtHoraFinMaq As Pribeza.WinForms.HourBox
    Friend WithEvents TxtHoraIniMaq As Pribeza.WinForms.HourBox
    Friend WithEvents TxtHoraFinOp As Pribeza.WinForms.HourBox
    Friend WithEvents TxtHoraIniOp As Pribeza.WinForms.HourBox
    Friend WithEvents LblObservaciones As Label
    Friend WithEvents TxtObservaciones As BaseControls.TextBox
    Friend WithEvents TxtRechazadas As BaseControls.NumericTextBox
    Friend WithEvents LblRechazadas As Label
    Friend WithEvents TxtUnidades As BaseControls.NumericTextBox
    Friend WithEvents LblUnidades As Label
    Friend WithEvents TxtFechaIniOp As BaseControls.DatePicker
    Friend WithEvents TxtFechaFinOp As BaseControls.DatePicker
    Friend WithEvents LblFechaIniOp As Label
    Friend WithEvents LblFechaFinOp As Label
    Friend WithEvents TxtFechaIniMaq As BaseControls.DatePicker
    Friend WithEvents TxtFechaFinMaq As BaseControls.DatePicker
    Friend WithEvents LblFechaIniMaq As Label
    Friend WithEvents LblFechaFinMaq As Label
    Friend WithEvents TxtUbicacion As BaseControls.ComboBox
    Friend WithEvents TbConsumos As TabPage
    Friend WithEvents TbLConsumos As TableLayoutPanel
    Friend WithEvents LblConsumos As BaseControls.DgvTitle
End Class
End Namespace
