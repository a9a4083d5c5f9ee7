' Defines the table of an employee's absences, linked through the Empleado foreign key and holding
' a type, an exercise, a date range, a day count and notes. The constructor registers the fields,
' and the typed properties convert each stored value to its .NET type through the indexer.
Imports FENLEREN.Data.Common
Namespace Maestros.RRHH
    ''' <summary>
    ''' Tabla de ausencias de un empleado.
    ''' </summary>
    <Auditable("Recursos humanos", "Ausencias y vacaciones de empleados", "Empleados_Ausencias")>
    Public Class Empleados_Ausencias
        Inherits DataTable
        ''' <summary>
        ''' Se inicializa la tabla
        ''' </summary>
        Public Sub New()
            MaxIdLenght = 6
            TableName = "Empleados_Ausencias"
            Schema = Preferences.CurrentSchema

            FieldCollection.AddText("Empleado", 6).IsForeignKey = True
            ' Tipo is stored as a plain numeric field, and the Tipo property maps it to
            ' TiposAusencias by way of a Byte.
            FieldCollection.AddNumeric("Tipo")
            FieldCollection.AddText("Ejercicio", 10)
            ' DesdeFecha and HastaFecha are independent fields. This class does not compare them,
            ' nor check ComputoDias against the range.
            FieldCollection.AddDate("DesdeFecha")
            FieldCollection.AddDate("HastaFecha")
            FieldCollection.AddNumeric("ComputoDias")
            FieldCollection.AddText("Notas", 200)
        End Sub


        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Empleado() As String
            Get
                Return CStr(Me("Empleado"))
            End Get
            Set(ByVal Value As String)
                Me("Empleado") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property SortIndex() As Integer
            Get
                Return CInt(Me("SortIndex"))
            End Get
            Set(ByVal Value As Integer)
                Me("SortIndex") = Value
            End Set
        End Property


        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Tipo() As TiposAusencias
            Get
                ' The stored value goes through CByte before becoming the enum, so a value outside
                ' 0 to 255 raises an overflow instead of producing an unknown member.
                Return CByte(Me("Tipo"))
            End Get
            Set(ByVal Value As TiposAusencias)
                ' The setter writes the enum as a Byte, the same representation the getter
                ' expects.
                Me("Tipo") = CByte(Value)
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Ejercicio() As String
            Get
                Return CType(Me("Ejercicio"), String)
            End Get
            Set(ByVal Value As String)
                Me("Ejercicio") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property DesdeFecha() As Date
            Get
                Return CDate(Me("DesdeFecha"))
            End Get
            Set(ByVal Value As Date)
                Me("DesdeFecha") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property HastaFecha() As Date
            Get
                Return CDate(Me("HastaFecha"))
            End Get
            Set(ByVal Value As Date)
                Me("HastaFecha") = Value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property ComputoDias() As Int16
            Get
                ' CShort narrows the stored number to Int16, so a count above 32767 would overflow
                ' when read.
                Return CShort(Me("ComputoDias"))
            End Get
            Set(ByVal Value As Int16)
                Me("ComputoDias") = Value
            End Set
        End Property
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Notas() As String
            Get
                Return CType(Me("Notas"), String)
            End Get
            Set(ByVal Value As String)
                Me("Notas") = Value
            End Set
        End Property

    End Class

End Namespace
