' Keeps two module-wide registries keyed by Type. One maps a requested type to the concrete type
' to build, and the other maps a table type to a delegate that fills a DataTable. RegisterType and
' RegisterDataInjection write entries and replace any earlier entry for the same key. Resolve and
' DoDataInjection read the registries, and the Is...Registered functions only query them. An
' unregistered type falls through: Resolve builds the requested type itself, and DoDataInjection
' does nothing.
Imports System.Reflection

Namespace Injection
    <HideModuleName>
    Public Module Injection

        Private TypeInjection As New Dictionary(Of Type, Type)
        Private DataInjection As New Dictionary(Of Type, DataInjectionDelegate)

        Public Sub RegisterType(From As Type, [To] As Type)
            TypeInjection(From) = [To]
        End Sub

        Public Sub RegisterType(Of From, [To])()
            TypeInjection(GetType(From)) = GetType([To])
        End Sub

        Public Function IsTypeRegistered(Type As Type) As Boolean
            Return TypeInjection.ContainsKey(Type)
        End Function
        Public Function IsTypeRegistered(Of Type)() As Boolean
            Return TypeInjection.ContainsKey(GetType(Type))
        End Function

        Public Function Resolve(Of ReturnType)(ParamArray Args() As Object) As ReturnType
            Return Resolve(Of ReturnType)(GetType(ReturnType), Args)
        End Function
        ''' <summary>
        ''' Looks up the constructor by the runtime types of Args, non-public constructors included.
        ''' A Nothing argument therefore throws on GetType, and an empty Args selects the
        ''' parameterless constructor. When no constructor matches, an ArgumentException is raised.
        ''' The new object is converted to ReturnType on return.
        ''' </summary>
        Public Function Resolve(Of ReturnType)(InjectedType As Type, ParamArray Args() As Object) As ReturnType
            Dim RealType As Type
            If TypeInjection.ContainsKey(InjectedType) Then
                RealType = TypeInjection(InjectedType)
            Else
                RealType = InjectedType
            End If
            Dim Cons As New List(Of Type)
            For Each O In Args
                Cons.Add(O.GetType)
            Next
            Dim CI As ConstructorInfo = RealType.GetConstructor(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance, Nothing, Cons.ToArray, New ParameterModifier() {})
            If CI Is Nothing Then Throw New ArgumentException("La lista de argumentos no coincide con ningún constructor")
            Return CI.Invoke(Args)
        End Function

        Public Delegate Sub DataInjectionDelegate(Table As Data.DataTable)
        Public Sub RegisterDataInjection(Into As Type, [Delegate] As DataInjectionDelegate)
            DataInjection(Into) = [Delegate]
        End Sub

        Public Sub RegisterDataInjection(Of Into)([Delegate] As DataInjectionDelegate)
            DataInjection(GetType(Into)) = [Delegate]
        End Sub

        Public Function IsDataRegistered(Type As Type) As Boolean
            Return DataInjection.ContainsKey(Type)
        End Function
        Public Function IsDataRegistered(Of Type)() As Boolean
            Return DataInjection.ContainsKey(GetType(Type))
        End Function
        Public Sub DoDataInjection(Of DataTable)(Instance As Data.DataTable)
            If DataInjection.ContainsKey(GetType(DataTable)) Then
                DataInjection(GetType(DataTable))(Instance)
            End If
        End Sub
        Public Sub DoDataInjection(DataTableType As Type, Instance As Data.DataTable)
            If DataInjection.ContainsKey(DataTableType) Then
                DataInjection(DataTableType)(Instance)
            End If
        End Sub
        ''' <summary>
        ''' Keys the lookup by the instance's runtime type, so a delegate registered for a base
        ''' table class is not found for a derived table. For example, with a delegate registered
        ''' for Base and a call made with a Derived instance, nothing runs.
        ''' </summary>
        Public Sub DoDataInjection(Instance As Data.DataTable)
            If DataInjection.ContainsKey(Instance.GetType) Then
                DataInjection(Instance.GetType)(Instance)
            End If
        End Sub
    End Module
End Namespace
