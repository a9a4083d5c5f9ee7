' Describes one numeric search criterion: a nullable Decimal result matched against one or more
' field names under a SearchCondition. Every constructor overload funnels into the last one, which
' sets default bounds of 0 to Integer.MaxValue. CreateDGVCell hands those bounds to a nullable
' grid cell, and ToSQLValue turns the result into SQL text, inline or as a parameter.
Imports System.Data.Common
Imports System.Globalization

Namespace Data

Public NotInheritable Class SearchNumericField
    Inherits SearchField


    Public Sub New(ByVal Text As String, ByVal Condition As SearchCondition, ByVal ParamArray Fields As String())
        Me.New(Text, Condition, 0, Fields, Nothing)
    End Sub

    Public Sub New(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Decimals As Byte, ByVal ParamArray Fields As String())
        Me.New(Text, Condition, Decimals, Fields, Nothing)
    End Sub

    Public Sub New(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Field As String, ByVal DefaultValue As Decimal?)
        Me.New(Text, Condition, 0, New String() {Field}, DefaultValue)
    End Sub

    Public Sub New(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Decimals As Byte, ByVal Field As String, ByVal DefaultValue As Decimal?)
        Me.New(Text, Condition, Decimals, New String() {Field}, DefaultValue)
    End Sub

    Public Sub New(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Fields() As String, ByVal DefaultValue As Decimal?)
        Me.New(Text, Condition, 0, Fields, DefaultValue)
    End Sub

    ''' <summary>
    ''' The shorter overloads pass 0 decimals; Fields must not be Nothing, since it is iterated.
    ''' </summary>
    Public Sub New(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Decimals As Byte, ByVal Fields() As String, ByVal DefaultValue As Decimal?)
        Me.Text = Text
        Me.Condition = Condition
        Me.Result = DefaultValue
        Me.Decimals = Decimals
        Me.MinValue = 0
        Me.MaxValue = Integer.MaxValue
        For Each Field As String In Fields
            Me.Fields.Add(Field)
        Next
    End Sub

    Public Property Result() As Decimal?
        Get
            ' A typed view over the base class's Resultado value.
            Return CType(Resultado, Decimal?)
        End Get
        Set(ByVal Value As Decimal?)
            Resultado = Value
        End Set
    End Property

    Public Property Decimals As Byte

    Public Property MaxValue As Decimal

    Public Property MinValue As Decimal


    Public Overrides Function CreateDGVCell() As WinForms.DGVCell
        Return New WinForms.DgvNumericCell With {.Decimals = Decimals, .MinValue = MinValue, .MinRangeValue = MinValue, _
                                  .MaxValue = MaxValue, .MaxRangeValue = MaxValue, .Nullable = True}
    End Function

    Protected Overrides Function ToSQLValue(ByVal iConn As IConn, Params As List(Of DbParameter)) As String
        ' Nothing yields an empty string; otherwise the value is written inline when Params is
        ' Nothing, or added as a new parameter.
        If Resultado Is Nothing Then
            Return String.Empty
        Else
            Dim Value As String

            If Params Is Nothing Then
                ' In a culture with '.' for groups and ',' for decimals, 1234,5 becomes 1234.5.
                Value = Resultado.ToString.Replace(NumberFormatInfo.CurrentInfo.NumberGroupSeparator, "")
                'Reemplazo el separador de miles
                Value = Value.Replace(NumberFormatInfo.CurrentInfo.NumberDecimalSeparator, ".")
            Else
                ' With three parameters already in Params, the new name is @Param000003.
                Value = "@Param" & Params.Count.ToString.PadLeft(6, "0"c)
                Params.Add(iConn.NewParameter(Value, Resultado))
            End If
            Return Value

        End If
    End Function

End Class

End Namespace
