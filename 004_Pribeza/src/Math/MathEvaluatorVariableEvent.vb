Namespace Math

    ''' <summary>Contiene información sobre los eventos de cambio en las variables</summary>
    Public Class MathEvaluatorVariableEvent
        Inherits EventArgs

        ''' <summary>Nombre de la variable</summary>
        Private _Name As String

        ''' <summary>Nombre de la variable</summary>
        Public ReadOnly Property Name As String
            Get
                Return _Name
            End Get
        End Property
        ''' <summary>Valor que puede tener la variable</summary>
        Private _Value As Object
        ''' <summary>Valor que puede tener la variable</summary>
        Public Property Value As Object
            Get
                Return _Value
            End Get
            Set(value As Object)
                _Value = value
            End Set
        End Property
        ''' <summary>Crea una nueva clase de argumentos para pedir el valor de una variable</summary>
        ''' <param name="Name">Nombre de la variable</param>
        Public Sub New(Name As String)
            _Name = Name
        End Sub
        ''' <summary>Crea una nueva clase de argumentos para asignar el valor de una variable</summary>
        ''' <param name="Name">Nombre de la variable</param>
        ''' <param name="Value">Valor asignado a la variable</param>
        Public Sub New(Name As String, Value As Object)
            ' Value stays Nothing with the single-name constructor; it has a public setter so
            ' whoever handles the request can fill it in. Name cannot change after construction.
            _Name = Name
            Me.Value = Value
        End Sub
    End Class
End Namespace
