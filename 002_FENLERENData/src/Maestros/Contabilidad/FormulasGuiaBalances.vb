' Defines the table of formula lines in balance guides, with fixed-length IDs of 10 characters and
' no search setup of its own. Each row stores a sort index, two 6-character codes named Parent and
' Referenced, and numeric Operacion and Condicion values. The properties read and write these
' fields through Item, and the last two convert them to the TiposOperacionFormula and
' TiposCondicionFormula enumerations.
Imports System.ComponentModel

Namespace Maestros.Contabilidad
    <Common.Auditable("Maestros de Contabilidad", "Fórmulas en las guías de balances contables", "FormulasGuiaBalances")> _
    Public Class FormulasGuiaBalances
        Inherits Common.DataTable
        Public Sub New()
            Me.TableName = "FormulasGuiaBalances"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 10
            FixedLenght = True

            FieldCollection.AddNumeric("SortIndex")
            FieldCollection.AddText("Parent", 6)
            FieldCollection.AddText("Referenced", 6)
            FieldCollection.AddNumeric("Operacion")
            FieldCollection.AddNumeric("Condicion")
        End Sub

        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Sortindex() As Integer
            Get
                Return Me.Item("Sortindex")
            End Get

            Set(ByVal value As Integer)
                Me.Item("Sortindex") = Value
            End Set
        End Property

        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Parent() As String
            Get
                Return Me.Item("Parent")
            End Get

            Set(ByVal value As String)
                Me.Item("Parent") = Value
            End Set
        End Property

        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Referenced() As String
            Get
                Return Me.Item("Referenced")
            End Get

            Set(ByVal value As String)
                Me.Item("Referenced") = Value
            End Set
        End Property

        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Operacion() As TiposOperacionFormula
            Get
                ' Returns the stored number as the enumeration value; the setter writes the enum
                ' back without an explicit conversion.
                Return Me.Item("Operacion")
            End Get

            Set(ByVal value As TiposOperacionFormula)
                Me.Item("Operacion") = Value
            End Set
        End Property
        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Condicion() As TiposCondicionFormula
            Get
                Return CType(Me.Item("Condicion"), TiposCondicionFormula)
            End Get

            Set(ByVal value As TiposCondicionFormula)
                ' The value is narrowed to a Byte before storing, so the enumeration's values must
                ' fit in 0 to 255 or CByte throws an OverflowException.
                Me.Item("Condicion") = CByte(Value)
            End Set
        End Property

    End Class
End Namespace
