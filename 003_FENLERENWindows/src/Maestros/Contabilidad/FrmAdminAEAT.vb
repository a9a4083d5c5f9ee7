Imports Pribeza.Language
Imports Pribeza.Controls
Imports Pribeza.WinForms
Imports Pribeza.Interfaces
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Windows.Components.Documents

Namespace Maestros.Contabilidad
<BlockableForm("Maestros Contables", "Administraciones de Hacienda")> _
Partial Public Class FrmAdminAEAT

End Class
End Namespace
