Imports Pribeza.MainLibrary
Imports Guifreaks.NavigationBar
Imports System.ComponentModel
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmInicio
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolStripMenuItem14 As ToolStripSeparator
    Friend WithEvents MnuABCComprasProveedor As Components.AutomatedMenuItem
    Friend WithEvents ToolStripMenuItem15 As ToolStripSeparator
    Friend WithEvents MnuInformeArtículosPendientesServir_Cliente_Variante As Components.AutomatedMenuItem
    Friend WithEvents MnuInformeArtículosPendientesServir_Variante As Components.AutomatedMenuItem
    Friend WithEvents ToolStripMenuItem16 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem17 As ToolStripSeparator
    Friend WithEvents MnuInforme_ComparativaVentas_Albaran_Vendedor As Components.AutomatedMenuItem
    Friend WithEvents MnuInforme_ComparativaVentas_Albaran_MarcaComercial As Components.AutomatedMenuItem
    Friend WithEvents MnuInforme_ComparativaVentas_Albaran_VendedorYCliente As Components.AutomatedMenuItem
    Friend WithEvents MnuInforme_ComparativaVentas_Albaran_VendedorYZona As Components.AutomatedMenuItem
    Friend WithEvents ToolStripMenuItem18 As ToolStripSeparator
    Friend WithEvents MnuInforme_ResumenVentasAnual_Albaran_Vendedor As Components.AutomatedMenuItem
    Friend WithEvents MnuInforme_ResumenVentasAnual_Albaran_Clientes As Components.AutomatedMenuItem
    Friend WithEvents MnuInformeDetallePorArticulo_Vendedor As Components.AutomatedMenuItem
    Friend WithEvents ImportarArtículosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As ToolStripSeparator
    Friend WithEvents MnuRecursosHumanos As ToolStripMenuItem
    Friend WithEvents MnuEmpleados As Components.AutomatedMenuItem
    Friend WithEvents ToolStripMenuItem19 As ToolStripSeparator
    Friend WithEvents AutomatedMenuItem5 As Components.AutomatedMenuItem
    Friend WithEvents AutomatedMenuItem4 As Components.AutomatedMenuItem
    Friend WithEvents AutomatedMenuItem3 As Components.AutomatedMenuItem
    Friend WithEvents AutomatedMenuItem2 As Components.AutomatedMenuItem
    Friend WithEvents EntregasACuentaToolStripMenuItem As Components.AutomatedMenuItem
    Friend WithEvents MnuFacturasVenta As Components.AutomatedMenuItem
    Friend WithEvents ToolStripMenuItem21 As ToolStripSeparator
    Friend WithEvents MnuDesconectarUsuarios As Components.AutomatedMenuItem
End Class
