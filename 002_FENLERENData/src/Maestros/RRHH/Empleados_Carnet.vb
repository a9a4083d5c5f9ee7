' Defines the table of an employee's driving licences. Each row links to an employee and keeps a
' sort position, a licence type and an optional expiry date.
Imports FENLEREN.Data.Common
Namespace Maestros.RRHH
    ''' <summary>
    ''' Clase que representa una tabla de carnets de conducir de empleado.
    ''' </summary>
    <Auditable("Recursos humanos", "Carnets de conducir de empleados", "Empleados_Carnet")>
    Public Class Empleados_Carnet
        Inherits DataTable

        ''' <summary>
        ''' Crea la tabla.
        ''' </summary>
        Public Sub New()
            MaxIdLenght = 6
            TableName = "Empleados_Carnet"
            Schema = Preferences.CurrentSchema

            FieldCollection.AddText("Empleado", 6).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")
            ' Tipo is registered as a numeric of size 4 and read through the TiposCarnet property,
            ' which converts it by way of a Byte.
            FieldCollection.AddNumeric("Tipo", 4, True)
            ' ValidoHasta is registered with True as the third argument and is exposed as
            ' DateTime?, so callers get a nullable expiry date.
            FieldCollection.AddDate("ValidoHasta", False, True)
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
        Public Property Tipo() As TiposCarnet
            Get
                ' CByte sits between the stored number and TiposCarnet, so stored values above 255
                ' overflow when read.
                Return CByte(Me("Tipo"))
            End Get
            Set(ByVal Value As TiposCarnet)
                Me("Tipo") = CByte(Value)
            End Set
        End Property
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property ValidoHasta() As DateTime?
            Get
                Return CType(Me("ValidoHasta"), DateTime?)
            End Get
            Set(ByVal Value As DateTime?)
                Me("ValidoHasta") = Value
            End Set
        End Property

    End Class
End Namespace
