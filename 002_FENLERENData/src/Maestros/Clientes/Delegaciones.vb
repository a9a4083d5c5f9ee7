' Defines schedule and holiday records in the current schema. HorariosCliente stores Dias, Desde
' and Hasta as text for each client and delegation. VacacionesCliente and VacacionesProveedor both
' map to the same Vacaciones table with date columns Desde and Hasta, but they declare different
' owner columns: Cliente and Delegacion in one, EsAcreedor and Proveedor in the other. A change to
' the shared date columns must therefore be made in both holiday constructors. Only
' HorariosCliente and VacacionesCliente carry the Auditable attribute.
Imports FENLEREN.Data.Common

Namespace Maestros.Clientes

#Region "Horarios de Cliente"

    <Auditable("Maestros de Clientes", "Horarios de Cliente / Proveedor", "Horarios")>
    Public Class HorariosCliente
        Inherits DataTable

        Public Sub New()
            MaxIdLenght = 6
            TableName = "Horarios"
            Schema = GlobalCompoments.Preferences.CurrentSchema

            ' Cliente and Delegacion are both flagged as foreign keys, tying each row to a client
            ' and a delegation. Delegacion takes the same extra True argument as in the other
            ' tables here.
            FieldCollection.AddText("Cliente", 6).IsForeignKey = True
            FieldCollection.AddText("Delegacion", 4, True).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")

            ' Desde and Hasta here are 5-character text columns, not dates, unlike the holiday
            ' classes below.
            FieldCollection.AddText("Dias", 20)
            FieldCollection.AddText("Desde", 5)
            FieldCollection.AddText("Hasta", 5)

        End Sub

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Cliente As String
            Get
                ' Item returns an Object, and the result is converted implicitly to String.
                Return Me.Item("Cliente")
            End Get
            Set(ByVal value As String)
                Me.Item("Cliente") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Delegacion As String
            Get
                Return Me.Item("Delegacion")
            End Get
            Set(ByVal value As String)
                Me.Item("Delegacion") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Dias As String
            Get
                Return Me.Item("Dias")
            End Get
            Set(ByVal value As String)
                Me.Item("Dias") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Desde As String
            Get
                Return Me.Item("Desde")
            End Get
            Set(ByVal value As String)
                Me.Item("Desde") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Hasta As String
            Get
                Return Me.Item("Hasta")
            End Get
            Set(ByVal value As String)
                Me.Item("Hasta") = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Shares the Vacaciones table with VacacionesCliente but declares EsAcreedor and Proveedor as
    ''' its foreign-key columns instead of Cliente and Delegacion.
    ''' </summary>
    Public Class VacacionesProveedor
        Inherits DataTable

        Public Sub New()
            MaxIdLenght = 6
            TableName = "Vacaciones"
            Schema = GlobalCompoments.Preferences.CurrentSchema

            ' EsAcreedor is a Boolean flagged as a foreign key together with Proveedor.
            FieldCollection.AddBoolean("EsAcreedor").IsForeignKey = True
            FieldCollection.AddText("Proveedor", 6).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")

            FieldCollection.AddDate("Desde", False)
            FieldCollection.AddDate("Hasta", False)

        End Sub

        ''' <summary>
        ''' Unlike the other properties, EsAcreedor is visible and editable in property grids, under
        ''' the Comportamiento category, with a default of False.
        ''' </summary>
        <ComponentModel.Category("Comportamiento")>
        <ComponentModel.Description("Indique True para trabajar con acreedores en lugar de proveedores")>
        <ComponentModel.DefaultValue(False)>
        Public Property EsAcreedor As Boolean
            Get
                ' An unset or DBNull value reads as False, matching DefaultValue(False); any other
                ' stored value is converted with CBool.
                Dim valor As Object = Me.Item("EsAcreedor")
                If valor Is Nothing OrElse IsDBNull(valor) Then Return False
                Return CBool(valor)
            End Get
            Set(value As Boolean)
                Me.Item("EsAcreedor") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Proveedor As String
            Get
                Return Me.Item("Proveedor")
            End Get
            Set(ByVal value As String)
                Me.Item("Proveedor") = value
            End Set
        End Property

        <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
        Public Shadows Property SortIndex As Integer
            Get
                ' Me(...) uses the default indexer, the same Item used elsewhere; a DBNull
                ' SortIndex cannot be cast to Int32.
                Return CType(Me("SortIndex"), Int32)
            End Get
            Set(value As Integer)
                Me("SortIndex") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Desde As Date
            Get
                ' The stored object is converted implicitly to Date, so a DBNull value cannot be
                ' returned here.
                Return Me.Item("Desde")
            End Get
            Set(ByVal value As Date)
                Me.Item("Desde") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Hasta As Date
            Get
                Return Me.Item("Hasta")
            End Get
            Set(ByVal value As Date)
                Me.Item("Hasta") = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Maps the same Vacaciones table as VacacionesProveedor, keyed by Cliente and Delegacion
    ''' instead of EsAcreedor and Proveedor.
    ''' </summary>
    <Auditable("Maestros de Clientes", "Vacaciones por Cliente / Delegación", "Vacaciones")>
    Public Class VacacionesCliente
        Inherits DataTable

        Public Sub New()
            MaxIdLenght = 6
            TableName = "Vacaciones"
            Schema = GlobalCompoments.Preferences.CurrentSchema

            FieldCollection.AddText("Cliente", 6).IsForeignKey = True
            FieldCollection.AddText("Delegacion", 4, True).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")
            ' Desde and Hasta are declared exactly as in VacacionesProveedor, so both classes read
            ' the same date columns.
            FieldCollection.AddDate("Desde", False)
            FieldCollection.AddDate("Hasta", False)

        End Sub

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Cliente As String
            Get
                Return Me.Item("Cliente")
            End Get
            Set(ByVal value As String)
                Me.Item("Cliente") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Delegacion As String
            Get
                Return Me.Item("Delegacion")
            End Get
            Set(ByVal value As String)
                Me.Item("Delegacion") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Desde As Date
            Get
                Return Me.Item("Desde")
            End Get
            Set(ByVal value As Date)
                Me.Item("Desde") = value
            End Set
        End Property

        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Hasta As Date
            Get
                Return Me.Item("Hasta")
            End Get
            Set(ByVal value As Date)
                Me.Item("Hasta") = value
            End Set
        End Property

    End Class

#End Region

End Namespace
