' Maps the FPagos table onto a typed record class. The constructor binds the class to the table in
' the schema that is current at that moment and declares its columns. Each property reads or
' writes one of those columns by name through the base indexer. The search override fills in the
' lookup dialog before the base handler runs.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports FENLEREN.Data.Common

Namespace Maestros.Tesoreria
    <Auditable("Maestros de Tesorería", "Formas de Pago", "FPagos")> _
    Public Class FPagos : Inherits Common.DataTable
        Public Sub New()
            ' Identifiers of this table are limited to 3 characters.
            MyBase.MaxIdLenght = 3
            TableName = "FPagos"
            ' The schema is read once here, so an instance keeps the schema that was current when
            ' it was created, even if the preference changes later.
            Schema = GlobalCompoments.Preferences.CurrentSchema

            MyBase.FieldCollection.AddText("Nombre", 500)
            MyBase.FieldCollection.AddNumeric("PrimerPago")
            MyBase.FieldCollection.AddNumeric("Cadencia")
            MyBase.FieldCollection.AddNumeric("Recibos")
            MyBase.FieldCollection.AddNumeric("Recargo", 2)
            MyBase.FieldCollection.AddText("TipoPago", 2)
        End Sub
        <Browsable(False), [ReadOnly](True)>
        Public Property Recargo() As Decimal
            Get
                Return CDec(Me("Recargo"))
            End Get
            Set(ByVal value As Decimal)
                Me("Recargo") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Recibos() As Byte
            Get
                ' CByte throws OverflowException when the stored number is negative or above 255,
                ' so Recibos must stay in the Byte range for this getter to work.
                Return CByte(Me("Recibos"))
            End Get
            Set(ByVal Value As Byte)
                Me("Recibos") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property TipoPago() As String
            Get
                Return CStr(Me("TipoPago"))
            End Get
            Set(ByVal Value As String)
                Me("TipoPago") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Cadencia() As Short
            Get
                ' CShort limits Cadencia here, and PrimerPago below, to -32768..32767 when they
                ' are read through these properties.
                Return CShort(Me("Cadencia"))
            End Get
            Set(ByVal value As Short)
                Me("Cadencia") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property PrimerPago() As Short
            Get
                Return CShort(Me("PrimerPago"))
            End Get
            Set(ByVal value As Short)
                Me("PrimerPago") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Nombre() As String
            Get
                Return CStr(Me("Nombre"))
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Busqueda de Formas de Pago"
            e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, "Nombre")
            e.AddColumn("Descripción", "Nombre")
            ' The base call comes last, so it receives the title, filter and column set above.
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
End Namespace
