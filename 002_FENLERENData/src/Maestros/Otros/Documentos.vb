Namespace Maestros.Otros
''' <summary>
''' Documents attached to records: the DocumentosLite data plus the file itself and one nullable
''' column per kind of owner record. A DocumentControl names the owner column it fills
''' (DataBaseField) and, where the owner's key has two parts, the second one (DataBaseKey).
''' </summary>
<Common.Auditable("Otros Maestros", "Documentos", "Documentos")>
Public Class Documentos
    Inherits DocumentosLite

    Sub New()
        MyBase.New()
        Me.FieldCollection.AddBinary("Documento").DefaultValue = Nothing
        Me.FieldCollection.AddText("Articulo", 50, True)
        Me.FieldCollection.AddText("Cliente", 6, True)
        Me.FieldCollection.AddText("ClientePot", 6, True)
        Me.FieldCollection.AddText("CrmOportunidad", 8, True)
        Me.FieldCollection.AddText("Proveedor", 6, True)
        Me.FieldCollection.AddBoolean("EsAcreedor", True).DefaultValue = Nothing
        Me.FieldCollection.AddText("Vendedor", 3, True)
        Me.FieldCollection.AddText("Transportista", 6, True)
        Me.FieldCollection.AddText("Empleado", 6, True)
        Me.FieldCollection.AddText("Operario", 6, True)
        Me.FieldCollection.AddText("Maquina", 6, True)
        Me.FieldCollection.AddText("FormulaEscandallo", 6, True)
        Me.FieldCollection.AddText("Presupuesto", 10, True)
        Me.FieldCollection.AddText("PedCliente", 10, True)
        Me.FieldCollection.AddText("AlbVenta", 10, True)
        Me.FieldCollection.AddText("FactVenta", 10, True)
        Me.FieldCollection.AddText("PedProveedor", 10, True)
        Me.FieldCollection.AddText("AlbCompra", 10, True)
        Me.FieldCollection.AddText("DevCompra", 10, True)
        Me.FieldCollection.AddText("MovimientoAlmacen", 10, True)
        Me.FieldCollection.AddText("TraspasoAlmacen", 10, True)
        Me.FieldCollection.AddText("OrdenProduccion", 10, True)
        Me.FieldCollection.AddText("ParteProduccion", 10, True)
        Me.FieldCollection.AddNumeric("Ejercicio", True)
        Me.FieldCollection.AddText("Asiento", 6, True)
        Me.FieldCollection.AddText("FactRecibida", 6, True)
    End Sub

    ''' <summary>
    ''' The file's content.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Documento As Byte()
        Get
            Return CType(Me.Item("Documento"), Byte())
        End Get
        Set(ByVal value As Byte())
            Me.Item("Documento") = value
        End Set
    End Property

End Class
End Namespace
