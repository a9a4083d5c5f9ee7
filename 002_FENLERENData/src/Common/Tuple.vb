' Defines mutable two-value and three-value structures. Because they are structures, they are
' copied on assignment, so setting Value1 on a copy leaves the original unchanged.
Namespace Common
    Public Structure Tuple(Of Tipo1, Tipo2)
        Public Sub New(Value1 As Tipo1, Value2 As Tipo2)
            Me.Value1 = Value1
            Me.Value2 = Value2
        End Sub

        Public Property Value1 As Tipo1
        Public Property Value2 As Tipo2
    End Structure

    Public Structure Tuple(Of Tipo1, Tipo2, Tipo3)
        Public Sub New(Value1 As Tipo1, Value2 As Tipo2, Value3 As Tipo3)
            Me.Value1 = Value1
            Me.Value2 = Value2
            Me.Value3 = Value3
        End Sub

        Public Property Value1 As Tipo1
        Public Property Value2 As Tipo2
        Public Property Value3 As Tipo3
    End Structure
End Namespace
