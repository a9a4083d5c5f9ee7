Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.FENLEREN.Windows.Components.BlockableForm("Contabilidad", "Modelo 303 (Hasta Junio 2021)")> _
Partial Class FrmMod303_Junio2021
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
End Namespace
