Namespace Movimientos.Produccion
Partial Class FrmOrdenesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents LblFormula As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbUndMedida As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblNombreDelegacion As BaseControls.Label
    Protected Friend WithEvents CmdBuscaDelegacion As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtDelegacion As BaseControls.TextBox
    Protected Friend WithEvents LblDelegacion As BaseControls.Label
    Protected Friend WithEvents TxtNombreDelegacion As BaseControls.TextBox
    Protected Friend WithEvents TDelegaciones As FENLEREN.Data.Maestros.Clientes.Delegaciones
    Protected Friend WithEvents ToolSeparator1 As ToolStripSeparator
    Protected Friend WithEvents CmdPrintPreview As ToolStripDropDownButton
    Protected Friend WithEvents CmdPrint As ToolStripDropDownButton
    Protected Friend WithEvents CmdExportPDF As ToolStripDropDownButton
    Protected Friend WithEvents CmdSendMail As ToolStripDropDownButton

End Class
End Namespace
