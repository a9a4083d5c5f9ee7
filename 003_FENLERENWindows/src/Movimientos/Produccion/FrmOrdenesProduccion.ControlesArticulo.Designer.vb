Namespace Movimientos.Produccion
Partial Public Class FrmOrdenesProduccion
    Inherits Components.BaseWindow

    Protected Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblCliente As BaseControls.Label
    Protected Friend WithEvents TxtCliente As BaseControls.TextBox
    Protected Friend WithEvents CmdBuscaCliente As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblClienteNombre As BaseControls.Label
    Protected Friend WithEvents TxtNombreFiscal As BaseControls.TextBox
    Protected Friend WithEvents Row4 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblCentro As BaseControls.Label
    Protected Friend WithEvents TxtCentro As BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCentro As BaseControls.TextBox
    Protected Friend WithEvents CmbBuscarCentro As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblNombreCentro As BaseControls.Label
    Protected Friend WithEvents Row5 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblUndMedida As BaseControls.Label
    Protected Friend WithEvents LblDescripcionVariante As BaseControls.Label
    Protected Friend WithEvents TxtDescripcionVariante As BaseControls.TextBox
    Protected Friend WithEvents CmdBuscarVariante As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtArticulo As BaseControls.TextBox
    Protected Friend WithEvents TxtDescripcionArticulo As BaseControls.TextBox
    Protected Friend WithEvents TxtFormula As BaseControls.TextBox
    Protected Friend WithEvents LblVariante As BaseControls.Label
    Protected Friend WithEvents TxtVariante As BaseControls.TextBox
    Protected Friend WithEvents LblDescripcionFormula As BaseControls.Label
    Protected Friend WithEvents TxtDescripcionFormula As BaseControls.TextBox
    Protected Friend WithEvents CmdBuscarFormula As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblArticulo As BaseControls.Label
    Protected Friend WithEvents LblDescripcionArticulo As BaseControls.Label
End Class
End Namespace
