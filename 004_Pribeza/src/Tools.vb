''' <summary>
''' Small helpers. Between tests inclusive ranges, so Between(5, 5, 10) is True. FindType walks the
''' chain of base types upward from an object's type or a given type until it reaches Nothing. It
''' matches either an exact Type, or a name compared without case against both Name and FullName.
''' Implemented interfaces are not part of that chain.
''' </summary>
<HideModuleName>
Friend Module Tools
    Public Function Between(Number As Integer, BottomLimit As Integer, UpperLimit As Integer) As Boolean
        Return Number >= BottomLimit And Number <= UpperLimit
    End Function
    Public Function Between(Number As Decimal, BottomLimit As Decimal, UpperLimit As Decimal) As Boolean
        Return Number >= BottomLimit And Number <= UpperLimit
    End Function
    Public Function FindType([Object] As Object, Find As Type) As Boolean
        Return FindType([Object].GetType, Find)
    End Function
    Public Function FindType(Type As Type, Find As Type) As Boolean
        While Type IsNot Nothing
            If Type.Equals(Find) Then Return True
            Type = Type.BaseType
        End While
        Return False
    End Function
    Public Function FindType([Object] As Object, Find As String) As Boolean
        Return FindType([Object].GetType, Find)
    End Function
    Public Function FindType(Type As Type, Find As String) As Boolean
        While Type IsNot Nothing
            If String.Compare(Type.Name, Find, True) = 0 Then Return True
            If String.Compare(Type.FullName, Find, True) = 0 Then Return True
            Type = Type.BaseType
        End While
        Return False
    End Function
End Module
