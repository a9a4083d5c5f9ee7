Imports FENLEREN.Windows.BaseControls
Namespace Maestros.Clientes
Partial Public Class FrmProveedores
	Inherits FENLEREN.Windows.Maestros.Clientes.FrmAcreedores

#Region " Pedidos "

#End Region

#Region " Devoluciones "

#End Region

#Region " AlbFact "

#End Region

End Class
End Namespace
