Namespace Maestros.Clientes
Partial Class FrmProveedores
	Inherits FrmAcreedores

End Class
End Namespace
