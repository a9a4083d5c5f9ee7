Imports FENLEREN.Windows.Common
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Util
Imports Pribeza.MySqlClient
Imports System.Data.Odbc
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Global
Imports FENLEREN.Windows.Config
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Base
Imports CrystalDecisions.CrystalReports.Engine
Imports FENLEREN.Windows.Reports
Imports FENLEREN.Windows.Base
Imports Pribeza.NetClient

Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("Contabilidad", "Libro de Facturas Recibidas")>
Partial Public Class FrmFacturasRecibidas
  Inherits FENLEREN.Windows.Components.BaseWindow

  'Requerido por el Diseñador de Windows Forms
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' Tool-strip button shared by this partial class. Declaring it WithEvents lets any method of the
  ''' class bind to its events with a Handles clause, and Friend makes it reachable from other code
  ''' in the same assembly, not only from this form.
  ''' </summary>
  Friend WithEvents TsContabilizarPagos As System.Windows.Forms.ToolStripButton

End Class
End Namespace
