' Lets forms and report methods be tagged with a group and a description, and defines the
' exception used when the current user is refused an option. Two design-time converters feed
' property-grid drop-downs through the designer's ITypeDiscoveryService. DataFormSelector lists
' Form types by full name and converts a chosen name back to its Type. MethodSelector lists public
' methods that carry BlockableReportAttribute on types named "Reports", as
' "TypeFullName:MethodName" strings.
Imports System.ComponentModel

Namespace Components

    ''' <summary>
    ''' Applies once per form class and is inherited by derived forms; the group and description are
    ''' fixed at construction and exposed read-only.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False,
                       inherited:=True)>
    Public Class BlockableFormAttribute
        Inherits Attribute

        Private ReadOnly Group As String
        Private ReadOnly Description As String

        Public Sub New(Grupo As String, Descripcion As String)
            Me.Group = Grupo
            Me.Description = Descripcion
        End Sub

        Public ReadOnly Property Grupo As String
            Get
                Return Me.Group
            End Get
        End Property

        Public ReadOnly Property Descripcion As String
            Get
                Return Me.Description
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as BlockableFormAttribute but for methods; MethodSelector lists only methods that
    ''' carry this attribute.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Method, AllowMultiple:=False,
                       inherited:=True)>
    Public Class BlockableReportAttribute
        Inherits Attribute

        Private ReadOnly Group As String
        Private ReadOnly Description As String

        Public Sub New(Grupo As String, Descripcion As String)
            Me.Group = Grupo
            Me.Description = Descripcion
        End Sub

        Public ReadOnly Property Grupo As String
            Get
                Return Me.Group
            End Get
        End Property

        Public ReadOnly Property Descripcion As String
            Get
                Return Me.Description
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Has no other constructor, so every instance carries the same Spanish message.
    ''' </summary>
    Public Class DeniedAccessException
        Inherits Exception

        Public Sub New()
            MyBase.New("El usuario actual no tiene acceso a esta opción de la aplicación")
        End Sub

    End Class

    ''' <summary>
    ''' Converts between a form's full type name and its Type object.
    ''' </summary>
    Friend Class DataFormSelector
        Inherits TypeConverter

#Region "Conversors"

        Public Overrides Function GetStandardValuesSupported(context As ITypeDescriptorContext) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Exclusive, so the property grid accepts only entries produced by GetStandardValues.
        ''' </summary>
        Public Overrides Function GetStandardValuesExclusive(context As ITypeDescriptorContext) As Boolean
            Return True
        End Function

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            If sourceType.Equals(GetType(String)) Then
                Return True
            End If
            Return False
        End Function

        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object

            ' Empty text clears the value to Nothing, and input that is not a string also yields
            ' Nothing.
            If value = String.Empty OrElse Not value.[GetType]().Equals(GetType(String)) Then
                Return Nothing
            End If

            Dim RealTypes As System.ComponentModel.Design.ITypeDiscoveryService = Nothing

            RealTypes = DirectCast(context.GetService(GetType(System.ComponentModel.Design.ITypeDiscoveryService)), System.ComponentModel.Design.ITypeDiscoveryService)

            If RealTypes Is Nothing Then
                Return Nothing
            End If

            ' The True argument excludes global-assembly-cache types. The match uses
            ' Type.ToString(), which for these types is the full name, such as
            ' "MyApp.FrmClientes".
            For Each tt As Type In RealTypes.GetTypes(GetType(Form), True)
                If tt.ToString() = value Then
                    Return tt
                End If
            Next

            Return Nothing

        End Function

        Public Overrides Function GetStandardValues(context As ITypeDescriptorContext) As StandardValuesCollection
            Dim values As New List(Of String)
            ' The Nothing entry lets the user choose no form. It stays first after Sort because
            ' the default string comparer orders Nothing before any string.
            values.Add(Nothing)

            Dim RealTypes As System.ComponentModel.Design.ITypeDiscoveryService = Nothing

            RealTypes = DirectCast(context.GetService(GetType(System.ComponentModel.Design.ITypeDiscoveryService)), System.ComponentModel.Design.ITypeDiscoveryService)

            If RealTypes Is Nothing Then
                Return New StandardValuesCollection(values)
            End If

            For Each VarType As Type In RealTypes.GetTypes(GetType(Form), True)

                values.Add(VarType.ToString)
            Next VarType

            values.Sort()
            Return New TypeConverter.StandardValuesCollection(values)
        End Function

#End Region

    End Class

    Friend Class MethodSelector
        Inherits StringConverter

#Region "Conversors"

        Public Overrides Function GetStandardValuesSupported(context As ITypeDescriptorContext) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Not exclusive, so values typed by hand outside the list are also accepted.
        ''' </summary>
        Public Overrides Function GetStandardValuesExclusive(context As ITypeDescriptorContext) As Boolean
            Return False
        End Function

        Public Overrides Function GetStandardValues(context As ITypeDescriptorContext) As StandardValuesCollection
            Dim values As New List(Of String)
            values.Add(Nothing)

            Dim RealTypes As System.ComponentModel.Design.ITypeDiscoveryService = Nothing

            RealTypes = DirectCast(context.GetService(GetType(System.ComponentModel.Design.ITypeDiscoveryService)), System.ComponentModel.Design.ITypeDiscoveryService)

            If RealTypes Is Nothing Then
                Return New TypeConverter.StandardValuesCollection(values)
            End If
            Try
                ' Every non-global type is scanned. Only those whose short Name is exactly
                ' "Reports" are examined, whatever their namespace.
                For Each VarType As Type In RealTypes.GetTypes(GetType(Object), True)
                    If VarType.Name = "Reports" Then
                        ' GetMethods returns public methods only, including inherited ones;
                        ' non-public report methods never appear.
                        For Each VarMethod As System.Reflection.MethodInfo In VarType.GetMethods()
                            ' The length of the attribute array is used as a Boolean, so any
                            ' nonzero count adds the method.
                            If VarMethod.GetCustomAttributes(GetType(BlockableReportAttribute), True).Length Then

                                ' For example, method Ventas on type App.Reports gives
                                ' "App.Reports:Ventas".
                                Dim ReportMethod As String = VarType.FullName & ":" & VarMethod.Name

                                values.Add(ReportMethod)

                            End If
                        Next
                    End If
                Next VarType
            Catch ex As Exception
                ' After an error the message is shown, and the entries gathered so far are still
                ' sorted and returned.
                MessageBox.Show("Exception:" & vbCrLf & ex.Message & vbCrLf & "Stack: " & ex.StackTrace)
            End Try

            values.Sort()
            Return New TypeConverter.StandardValuesCollection(values)
        End Function

#End Region

    End Class

End Namespace
