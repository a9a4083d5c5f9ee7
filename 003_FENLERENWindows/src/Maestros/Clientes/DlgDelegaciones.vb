' Declares the designer-held fields of a dialog that inherits BaseWindow: a component container,
' and the menu items and separator for the condition-copying menu, with add and replace choices
' for clients and delegations plus an export entry.
Imports FENLEREN.Data.ADO
Imports Pribeza.MainLibrary

Imports System.Data.SqlClient

Namespace Maestros.Clientes
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <FENLEREN.Windows.Components.BlockableForm("Clientes y Proveedores", "Delegaciones de Clientes")>
    Partial Public Class DlgDelegaciones
        Inherits FENLEREN.Windows.Components.BaseWindow

        Private components As System.ComponentModel.IContainer


        ''' <summary>
        ''' WithEvents lets methods bind to these items' events with Handles clauses, and Friend
        ''' makes the items reachable from anywhere in the assembly.
        ''' </summary>
        Friend WithEvents MnuCopiaCondicionesDeCliente_Agrega As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents MnuCopiaCondicionesDeCliente_Reemplaza As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents MnuCopiaCondicionesDeDelegacion As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents MnuCopiaCondicionesDeDelegacion_Agrega As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents MnuCopiaCondicionesDeDelegacion_Reemplaza As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents MnuCopiaCondicionesSeparador As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents MnuCopiaCondicionesExportar As System.Windows.Forms.ToolStripMenuItem
    End Class
End Namespace
