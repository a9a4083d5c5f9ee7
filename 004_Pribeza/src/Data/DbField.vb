' Holds one column of a record as a pair of values, Before and After, each passed through the
' subclass's Validate before it is stored, plus flags for key, foreign key and filter roles. Both
' values start from ResolveDefaultValue, which takes DefaultValue or, when one is set, the result
' of DefaultFunction, and then validates it; Clear resets both sides the same way. Subclasses
' supply the change test, the validation and the SQL, JSON and search renderings. All the
' ToDbParameter overloads funnel into one overridable method that asks an IConn for a provider
' parameter, choosing Before or After by the NewValue flag.
Imports System.Data.Common
Imports System.ComponentModel.Design
Imports System.ComponentModel

Namespace Data
    ''' <summary>
    ''' Representa cada uno de los campos de la clase contenedora
    ''' </summary>
    <ToolboxItem(False)>
    <DesignTimeVisible(False)>
    Public MustInherit Class DbField
        Inherits System.ComponentModel.Component
        ''' <summary>
        ''' Backing stores for Before and After. The constructors and Clear write them directly, and
        ''' the property setters write them through Validate.
        ''' </summary>
        Private Antes, Despues As Object
        Private _IsKey, _IsForeignKey, _IsFilter As Boolean
        ''' <summary>
        ''' These are Friend events, so only code in this assembly can subscribe. Each fires only
        ''' when its matching flag actually changes value.
        ''' </summary>
        Friend Event IsKeyChanged(ByVal sender As Object, ByVal e As EventArgs)
        Friend Event IsFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
        Friend Event IsForeignKeyChanged(ByVal sender As Object, ByVal e As EventArgs)
        Private _FieldName As String
        Private _DefaultValue As Object = Nothing
        ''' <summary>
        ''' When not Nothing, this takes precedence over _DefaultValue in ResolveDefaultValue and is
        ''' called afresh on each resolution.
        ''' </summary>
        Private _DefaultFunction As Func(Of Object) = Nothing
        Private _ReadOnly, _Nullable As Boolean

        ''' <summary>
        ''' Determina si el valor del campo ha sido modificado
        ''' </summary>
        ''' <remarks>Sólo para uso interno</remarks>
        Protected Friend MustOverride ReadOnly Property Modified() As Boolean
        Protected MustOverride Function Validate(ByVal value As Object) As Object
        Public MustOverride Function ToSqlString(ByVal NewValue As Boolean) As String
        Public MustOverride Function ToJson(ByVal NewValue As Boolean) As String
        Public MustOverride Function ToSearchField(ByVal TableName As String) As SearchField

        ''' <summary>
        ''' FieldName and DefaultValue are assigned before ResolveDefaultValue runs, since
        ''' resolution reads both and puts the field name in its error messages.
        ''' </summary>
        Protected Sub New(ByVal FieldName As String, ByVal DefaultValue As Object)
            Me.FieldName = FieldName
            Me.DefaultValue = DefaultValue
            ' ResolveDefaultValue is called twice, so a DefaultFunction runs once for Before and
            ' once for After. A function that returns a new value on each call gives the two sides
            ' separate results.
            Antes = ResolveDefaultValue()
            Despues = ResolveDefaultValue()
        End Sub
        ''' <summary>
        ''' Same as the other constructor, but seeds from a function rather than a fixed value. The
        ''' start value is computed when the field is built and again at each Clear.
        ''' </summary>
        Protected Sub New(ByVal FieldName As String, ByVal DefaultFunction As Func(Of Object))
            Me.FieldName = FieldName
            Me.DefaultFunction = DefaultFunction
            Antes = ResolveDefaultValue()
            Despues = ResolveDefaultValue()
        End Sub
        Protected Sub New(ByVal FieldName As String)
            ' With no default value or function, both sides start as whatever Validate returns for
            ' Nothing. If Validate rejects Nothing, construction throws ArgumentException.
            Me.New(FieldName, Nothing)
        End Sub

        Friend Property Before() As Object
            Get
                Return Antes
            End Get
            Set(ByVal value As Object)
                ' The setter stores Validate's return rather than the raw value, so a subclass can
                ' convert the input or reject it by throwing.
                Antes = Validate(value)
            End Set
        End Property

        Friend Property After() As Object
            Get
                Return Despues
            End Get
            Set(ByVal value As Object)
                Despues = Validate(value)
            End Set
        End Property

        ''' <summary>
        ''' Indica si el campo forma parte de la clave primaria
        ''' </summary>
        ''' <remarks>El campo no debe ser modificado ni utilizado para la búsqueda</remarks>
        Public Property IsKey() As Boolean
            Get
                Return Me._IsKey
            End Get
            Set(ByVal value As Boolean)
                ' Assigning the same value does nothing and raises no event, so listeners see only
                ' real transitions; the other two flags behave the same way.
                If Me._IsKey <> value Then
                    Me._IsKey = value
                    RaiseEvent IsKeyChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Indica si el campo actua como clave foránea en las relaciones entre tablas
        ''' </summary>
        ''' <remarks>El campo no debe ser modificado</remarks>
        Public Property IsForeignKey() As Boolean
            Get
                Return Me._IsForeignKey
            End Get
            Set(ByVal value As Boolean)
                If Me._IsForeignKey <> value Then
                    Me._IsForeignKey = value
                    RaiseEvent IsForeignKeyChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Indica si el campos está relacionado con una búsqueda
        ''' </summary>
        Public Property IsFilter() As Boolean
            Get
                Return Me._IsFilter
            End Get
            Set(ByVal value As Boolean)
                If Me._IsFilter <> value Then
                    Me._IsFilter = value
                    RaiseEvent IsFilterChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Public Property FieldName() As String
            Get
                Return _FieldName
            End Get
            Set(ByVal value As String)
                _FieldName = value
            End Set
        End Property

        Public Overridable Property [DefaultValue]() As Object
            Get
                Return _DefaultValue
            End Get
            Set(ByVal value As Object)
                _DefaultValue = value
            End Set
        End Property
        Public Property DefaultFunction() As Func(Of Object)
            Get
                Return _DefaultFunction
            End Get
            Set(ByVal value As Func(Of Object))
                _DefaultFunction = value
            End Set
        End Property
        Public Property [ReadOnly]() As Boolean
            Get
                Return _ReadOnly
            End Get
            Set(ByVal value As Boolean)
                _ReadOnly = value
            End Set
        End Property
        Public Property [Nullable]() As Boolean
            Get
                Return _Nullable
            End Get
            Set(ByVal value As Boolean)
                _Nullable = value
            End Set
        End Property

        ''' <summary>
        ''' Resolution order: start with DefaultValue, replace it with DefaultFunction's result when
        ''' a function is set, then run Validate on whichever value won.
        ''' </summary>
        Friend Function ResolveDefaultValue() As Object
            Dim Default_Value As Object = DefaultValue
            Try
                If Not DefaultFunction Is Nothing Then
                    Default_Value = DefaultFunction.Invoke()
                End If
            Catch ex As Exception
                ' Errors thrown inside DefaultFunction are wrapped in InvalidProgramException with
                ' the field name, and the original error is kept as InnerException.
                Throw New InvalidProgramException("Se ha producido un error en la invocación de default value para el campo " & FieldName & vbCrLf & _
                                           "Vea InnerException para más información", ex)
            End Try
            Try
                Default_Value = Validate(Default_Value)
            Catch ex As Exception
                ' A default that Validate refuses surfaces as ArgumentException naming the field,
                ' which keeps it distinct from a failing default function.
                Throw New ArgumentException("El campo " & FieldName & " no acepta el valor por defecto establecido para el campo.", ex)
            End Try
            Return Default_Value
        End Function
        ''' <summary>
        ''' The parameterless forms render the Before side, matching NewValue = False.
        ''' </summary>
        Public Function ToSqlString() As String
            Return ToSqlString(False)
        End Function
        Public Function ToJson() As String
            Return ToJson(False)
        End Function

        ''' <summary>
        ''' Resets both sides to fresh defaults without going through the Before and After setters;
        ''' validation still happens inside ResolveDefaultValue.
        ''' </summary>
        Friend Sub Clear()
            Me.Antes = ResolveDefaultValue()
            Me.Despues = ResolveDefaultValue()
        End Sub

        Protected Friend Function ToDbParameter() As DbParameter
            Return ToDbParameter(IConn.DefaultConnection, "@" & FieldName, False)
        End Function
        Protected Friend Function ToDbParameter(ByVal ICONN As IConn) As DbParameter
            Return ToDbParameter(ICONN, "@" & FieldName, False)
        End Function
        Protected Friend Function ToDbParameter(ByVal NewValue As Boolean) As DbParameter
            Return ToDbParameter(IConn.DefaultConnection, "@" & FieldName, NewValue)
        End Function
        Protected Friend Function ToDbParameter(ByVal ICONN As IConn, ByVal NewValue As Boolean) As DbParameter
            Return ToDbParameter(ICONN, "@" & FieldName, NewValue)
        End Function
        Protected Friend Function ToDbParameter(ByVal ParamName As String) As DbParameter
            Return ToDbParameter(IConn.DefaultConnection, ParamName, False)
        End Function
        Protected Friend Function ToDbParameter(ByVal ICONN As IConn, ByVal ParamName As String) As DbParameter
            Return ToDbParameter(ICONN, ParamName, False)
        End Function
        Protected Friend Function ToDbParameter(ByVal ParamName As String, ByVal NewValue As Boolean) As DbParameter
            ' If(NewValue, After, Before) is typed Object, so this call binds to the Value
            ' overload rather than back to a Boolean one.
            Return ToDbParameter(IConn.DefaultConnection, ParamName, If(NewValue, Me.After, Me.Before))
        End Function
        Protected Friend Function ToDbParameter(ByVal ICONN As IConn, ByVal ParamName As String, ByVal NewValue As Boolean) As DbParameter
            Return ToDbParameter(ICONN, ParamName, If(NewValue, Me.After, Me.Before))
        End Function
        Protected Friend Function ToDbParameter(ByVal ParamName As String, ByVal Value As Object) As DbParameter
            Return ToDbParameter(IConn.DefaultConnection, ParamName, Value)
        End Function
        ''' <summary>
        ''' Every parameter is built here; being Overridable, a subclass can replace how the value
        ''' is handed to the connection.
        ''' </summary>
        Protected Friend Overridable Function ToDbParameter(ByVal ICONN As IConn, ByVal ParamName As String, ByVal Value As Object) As DbParameter
            If ICONN Is Nothing Then Throw New ArgumentException("El valor del parámetro ICONN no puede ser un valor nulo")
            ' A field holding Nothing is sent as DBNull.Value, so the provider receives a database
            ' NULL.
            If Value Is Nothing Then Value = DBNull.Value
            Return ICONN.NewParameter(ParamName, Value)
        End Function
    End Class
End Namespace
