' Maps the Matriculas table, a detail list of the Transportistas master: each row ties to one
' transporter through the Transporte foreign key and holds a SortIndex, a driver name, a phone and
' a plate. The constructor registers the fields, and each typed property reads or writes its field
' by name through Item, so a renamed field must change in both places. The search override sets
' the dialog title and a begins-with plate filter before passing the arguments on to the base
' class.
Imports FENLEREN.Data.Common

Namespace Maestros.Otros
<Auditable("Otros Maestros", "Detalle de Matrículas de transportistas", "Matriculas")> _
Public Class Matriculas
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.MaxIdLenght = 6
        Me.TableName = "Matriculas"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        ' Width 6 matches the MaxIdLenght of 6 that Transportistas uses for its IDs, so any
        ' transporter ID fits here. IsForeignKey marks this field as the link to that parent row.
        Me.FieldCollection.AddText("Transporte", 6).IsForeignKey = True

        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddText("Conductor", 60, True)
        Me.FieldCollection.AddText("Telefono", 25, True)
        Me.FieldCollection.AddText("Matricula", 10, True)
    End Sub

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Transporte() As String
        Get
            Return CStr(Me.Item("Transporte"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Transporte") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Conductor() As String
        Get
            Return CStr(Me.Item("Conductor"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Conductor") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
   <System.ComponentModel.ReadOnly(True)> _
    Public Property SortIndex() As Integer
        Get
            Return CInt(Me.Item("SortIndex"))
        End Get
        Set(ByVal Value As Integer)
            Me.Item("SortIndex") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Telefono() As String
        Get
            Return CStr(Me.Item("Telefono"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Telefono") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Matricula() As String
        Get
            Return CStr(Me.Item("Matricula"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Matricula") = Value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de matrículas"
        e.AddTextFilter("Matrícula", Pribeza.Data.SearchCondition.BeginWith, "Matricula")
        ' The base handler runs last, so it receives the title and filter already set.
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
