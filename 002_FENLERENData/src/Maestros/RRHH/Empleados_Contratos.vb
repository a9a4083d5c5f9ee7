' Defines the table of an employee's employment contracts. Each row is tied to an employee through
' the Empleado foreign key and carries a sort position, a contract type code, and start and end
' dates. The properties convert the stored values, and the end date is kept nullable.
Imports FENLEREN.Data.Common

Namespace Maestros.RRHH
    ''' <summary>
    ''' Tabla de contratos de empleado.
    ''' </summary>
    <Auditable("Recursos humanos", "Contratos de empleados", "Empleados_Contratos")>
    Public Class Empleados_Contratos
        Inherits DataTable


        ''' <summary>
        ''' Se inicializa la tabla
        ''' </summary>
        Public Sub New()
            MaxIdLenght = 6
            TableName = "Empleados_Contratos"
            Schema = Preferences.CurrentSchema

            FieldCollection.AddText("Empleado", 6).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")

            ' TipoContrato holds four characters, the same length TiposContratosLaborales allows
            ' for its IDs.
            FieldCollection.AddText("TipoContrato", 4, True)

            ' FechaAlta and FechaBaja differ only in the third argument, False for the start and
            ' True for the end. This matches FechaAlta being read as Date and FechaBaja as Date?.
            FieldCollection.AddDate("FechaAlta", False, False)
            FieldCollection.AddDate("FechaBaja", False, True)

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
        Public Property TipoContrato() As String
            Get
                Return CStr(Me("TipoContrato"))
            End Get
            Set(ByVal Value As String)
                Me("TipoContrato") = Value
            End Set
        End Property
        ''' <summary>
        ''' Fecha de inicio del contrato.
        ''' </summary>
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property FechaAlta() As Date
            Get
                Return CDate(Me("FechaAlta"))
            End Get
            Set(ByVal Value As Date)
                Me("FechaAlta") = Value
            End Set
        End Property

        ''' <summary>
        ''' Fecha de baja del contrato.
        ''' </summary>
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property FechaBaja() As Date?
            Get
                ' Because the end date is nullable, callers must check HasValue before using it as
                ' a date.
                Return CType(Me("FechaBaja"), Date?)
            End Get
            Set(ByVal Value As Date?)
                Me("FechaBaja") = Value
            End Set
        End Property

    End Class

End Namespace
