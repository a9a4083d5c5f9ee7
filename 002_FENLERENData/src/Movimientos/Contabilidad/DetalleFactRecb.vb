' Two table classes for invoice detail lines, one for received invoices and one for issued
' invoices, each inheriting the library DataTable imported here. Each constructor sets up the
' table in the same order: FixedLenght, a MaxIdLenght of 10, the schema from the current
' preferences, and the table name, then registers every field through FieldCollection. The typed
' properties are thin wrappers that read and write those fields by string name through the table's
' default indexer. A property therefore works only if a field with exactly that name was
' registered in the constructor. The issued-invoice class adds Rappel and TipoDesglose and marks
' Total read-only.
Imports FENLEREN.Data.Common

Namespace Movimientos.Contabilidad
  ''' <summary>
  ''' The third attribute argument repeats the TableName assigned in the constructor, so renaming
  ''' the table means changing both places.
  ''' </summary>
  <Auditable("Movimiento de Contabilidad", "Facturas Recibidas (Lineas de Detalle)", "DetalleFacturasRecibidas")>
  Public Class DetalleFactRecb
    Inherits DataTable

    ''' <summary>
    ''' Every string used by a property below must match a name registered here; a mismatch shows up
    ''' only when that property is read or written.
    ''' </summary>
    Public Sub New()
      Me.FixedLenght = True
      Me.MaxIdLenght = 10
      ' The schema is read once, when the instance is built.
      Me.Schema = GlobalCompoments.Preferences.CurrentSchema
      Me.TableName = "DetalleFacturasRecibidas"

      Me.FieldCollection.AddNumeric("SortIndex")
      ' Ejercicio and FacturaRecibida are the two fields flagged as foreign keys, so a line is
      ' identified against its invoice by the pair, not by either value alone.
      Me.FieldCollection.AddNumeric("Ejercicio").IsForeignKey = True
      Me.FieldCollection.AddText("FacturaRecibida", 6).IsForeignKey = True

      Me.FieldCollection.AddText("IDIva", 2)
      ' Unlike SortIndex and Ejercicio, the amount fields from here on pass a second argument of 2
      ' to AddNumeric.
      Me.FieldCollection.AddNumeric("BaseImponible", 2)
      Me.FieldCollection.AddNumeric("ImpIVA", 2)
      Me.FieldCollection.AddNumeric("ImpReq", 2)
      Me.FieldCollection.AddNumeric("Retencion", 2)
      Me.FieldCollection.AddNumeric("IRPF", 2)
      Me.FieldCollection.AddNumeric("Total", 2)
      Me.FieldCollection.AddNumeric("NoDeducible", 2)

      Me.FieldCollection.AddNumeric("Portes", 2)
      Me.FieldCollection.AddNumeric("DtoPp", 2)
      Me.FieldCollection.AddText("CCoste", 4, True)
    End Sub

    ''' <summary>
    ''' ReadOnly and Browsable only affect designers and property grids, which hide these
    ''' properties; the setter still writes. The getter converts the stored value to Integer
    ''' implicitly, so a value that cannot convert throws InvalidCastException.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property SortIndex As Integer
      Get
        Return Me("SortIndex")
      End Get
      Set(ByVal value As Integer)
        Me("SortIndex") = value
      End Set
    End Property

    ''' <summary>
    ''' The stored value is narrowed to Short on read, so a number outside -32768 to 32767 throws
    ''' OverflowException instead of wrapping.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property Ejercicio As Short
      Get
        Return Me("Ejercicio")
      End Get
      Set(ByVal value As Short)
        Me("Ejercicio") = value
      End Set
    End Property

    ''' <summary>
    ''' No trimming or length check is done here; any value longer than the six characters
    ''' registered for this field is passed to the field unchanged.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property FacturaRecibida As String
      Get
        Return Me("FacturaRecibida")
      End Get
      Set(ByVal value As String)
        Me("FacturaRecibida") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property IDIva As String
      Get
        Return Me("IDIva")
      End Get
      Set(ByVal value As String)
        Me("IDIva") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property BaseImponible As Decimal
      Get
        Return Me("BaseImponible")
      End Get
      Set(ByVal value As Decimal)
        Me("BaseImponible") = value
      End Set
    End Property

    ''' <summary>
    ''' The property name differs from the field name: ImporteIVA reads and writes "ImpIVA".
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property ImporteIVA As Decimal
      Get
        Return Me("ImpIVA")
      End Get
      Set(ByVal value As Decimal)
        Me("ImpIVA") = value
      End Set
    End Property

    ''' <summary>
    ''' Here too the names differ: ImporteRecargo maps to the "ImpReq" field.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property ImporteRecargo As Decimal
      Get
        Return Me("ImpReq")
      End Get
      Set(ByVal value As Decimal)
        Me("ImpReq") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property Retencion As Decimal
      Get
        Return Me("Retencion")
      End Get
      Set(ByVal value As Decimal)
        Me("Retencion") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property IRPF As Decimal
      Get
        Return Me("IRPF")
      End Get
      Set(ByVal value As Decimal)
        Me("IRPF") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property Portes As Decimal
      Get
        Return Me("Portes")
      End Get
      Set(ByVal value As Decimal)
        Me("Portes") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property DtoPp As Decimal
      Get
        Return Me("DtoPp")
      End Get
      Set(ByVal value As Decimal)
        Me("DtoPp") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property NoDeducible As Decimal
      Get
        Return Me("NoDeducible")
      End Get
      Set(ByVal value As Decimal)
        Me("NoDeducible") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property CCoste As String
      Get
        Return Me("CCoste")
      End Get
      Set(ByVal value As String)
        Me("CCoste") = value
      End Set
    End Property

    ''' <summary>
    ''' In this class Total is an ordinary writable field, unlike the issued-invoice table, where
    ''' the field is registered read-only.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property Total As Decimal
      Get
        Return Me("Total")
      End Get
      Set(ByVal value As Decimal)
        Me("Total") = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Same layout as DetalleFactRecb, keyed by FacturaEmitida instead, with Rappel and TipoDesglose
  ''' added and Total registered read-only.
  ''' </summary>
  <Auditable("Movimiento de Contabilidad", "Facturas Emitidas (Lineas de Detalle)", "DetalleFacturasEmitidas")>
  Public Class DetalleFactEmi
    Inherits DataTable

    Public Sub New()
      Me.FixedLenght = True
      Me.MaxIdLenght = 10
      Me.Schema = GlobalCompoments.Preferences.CurrentSchema
      Me.TableName = "DetalleFacturasEmitidas"

      Me.FieldCollection.AddNumeric("SortIndex")
      Me.FieldCollection.AddNumeric("Ejercicio").IsForeignKey = True
      ' Same foreign-key pairing as the received lines: Ejercicio plus the six-character
      ' FacturaEmitida.
      Me.FieldCollection.AddText("FacturaEmitida", 6).IsForeignKey = True

      Me.FieldCollection.AddText("IDIva", 2)
      Me.FieldCollection.AddNumeric("BaseImponible", 2)
      Me.FieldCollection.AddNumeric("ImpIVA", 2)
      Me.FieldCollection.AddNumeric("ImpReq", 2)
      Me.FieldCollection.AddNumeric("Retencion", 2)
      Me.FieldCollection.AddNumeric("IRPF", 2)
      ' Total is registered read-only and, unlike the received-invoice class, has no typed
      ' property here, so code reaches it only through the indexer.
      Me.FieldCollection.AddNumeric("Total", 2).ReadOnly = True
      Me.FieldCollection.AddNumeric("Portes", 2)
      Me.FieldCollection.AddNumeric("DtoPp", 2)
      Me.FieldCollection.AddNumeric("Rappel", 2)
      ' Like SortIndex, TipoDesglose has no second numeric argument; it holds the TiposDesglose
      ' enum as a small whole number.
      Me.FieldCollection.AddNumeric("TipoDesglose")
      Me.FieldCollection.AddText("CCoste", 4, True)
    End Sub

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property SortIndex As Integer
      Get
        Return Me("SortIndex")
      End Get
      Set(ByVal value As Integer)
        Me("SortIndex") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property Ejercicio As Short
      Get
        Return Me("Ejercicio")
      End Get
      Set(ByVal value As Short)
        Me("Ejercicio") = value
      End Set
    End Property

    ''' <summary>
    ''' As with FacturaRecibida, nothing here limits the value to the six characters registered for
    ''' the field.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property FacturaEmitida As String
      Get
        Return Me("FacturaEmitida")
      End Get
      Set(ByVal value As String)
        Me("FacturaEmitida") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property IDIva As String
      Get
        Return Me("IDIva")
      End Get
      Set(ByVal value As String)
        Me("IDIva") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property BaseImponible As Decimal
      Get
        Return Me("BaseImponible")
      End Get
      Set(ByVal value As Decimal)
        Me("BaseImponible") = value
      End Set
    End Property

    ''' <summary>
    ''' Maps to "ImpIVA", not a field named ImporteIVA.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property ImporteIVA As Decimal
      Get
        Return Me("ImpIVA")
      End Get
      Set(ByVal value As Decimal)
        Me("ImpIVA") = value
      End Set
    End Property

    ''' <summary>
    ''' Maps to "ImpReq", like the received-invoice property of the same name.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property ImporteRecargo As Decimal
      Get
        Return Me("ImpReq")
      End Get
      Set(ByVal value As Decimal)
        Me("ImpReq") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property Retencion As Decimal
      Get
        Return Me("Retencion")
      End Get
      Set(ByVal value As Decimal)
        Me("Retencion") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property IRPF As Decimal
      Get
        Return Me("IRPF")
      End Get
      Set(ByVal value As Decimal)
        Me("IRPF") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property Portes As Decimal
      Get
        Return Me("Portes")
      End Get
      Set(ByVal value As Decimal)
        Me("Portes") = value
      End Set
    End Property

    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property DtoPp As Decimal
      Get
        Return Me("DtoPp")
      End Get
      Set(ByVal value As Decimal)
        Me("DtoPp") = value
      End Set
    End Property

    ''' <summary>
    ''' Rappel exists only on issued-invoice lines; DetalleFactRecb registers no such field.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property Rappel As Decimal
      Get
        Return Me("Rappel")
      End Get
      Set(ByVal value As Decimal)
        Me("Rappel") = value
      End Set
    End Property

    ''' <summary>
    ''' The field is registered with a third argument True, which the other text fields do not pass.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property CCoste As String
      Get
        Return Me("CCoste")
      End Get
      Set(ByVal value As String)
        Me("CCoste") = value
      End Set
    End Property

    ''' <summary>
    ''' The setter narrows the enum with CByte, so an underlying value outside 0 to 255 throws
    ''' OverflowException before anything is stored. The getter casts the stored number back to
    ''' TiposDesglose without checking that the number is a defined member. For example, setting a
    ''' member whose value is 3 stores 3 and reads back as that member, while a stored 200 still
    ''' converts even if no member has that value.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.Browsable(False)>
    Public Property TipoDesglose As TiposDesglose
      Get
        Return CType(Me("TipoDesglose"), TiposDesglose)
      End Get
      Set(ByVal value As TiposDesglose)
        Me("TipoDesglose") = CByte(value)
      End Set
    End Property

  End Class

End Namespace
