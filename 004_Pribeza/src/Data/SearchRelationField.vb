Namespace Data
''' <summary>
''' Un campo de una relación (<see cref="SearchRelation"/>): el nombre de una columna, que se
''' escribe como Tabla.[Campo], o una fórmula, que se escribe tal cual.
''' </summary>
Public Class SearchRelationField
    Public Sub New(ByVal FieldName As String, Optional ByVal IsFormula As Boolean = False)
        Me.FieldName = FieldName
        Me.IsFormula = IsFormula
    End Sub

    ''' <summary>
    ''' Nombre de la columna, o texto SQL de la fórmula cuando <see cref="IsFormula"/> es True.
    ''' </summary>
    Public Property FieldName As String

    ''' <summary>
    ''' Indica que <see cref="FieldName"/> es una expresión SQL y no lleva prefijo de tabla ni corchetes.
    ''' </summary>
    Public Property IsFormula As Boolean
End Class
End Namespace
