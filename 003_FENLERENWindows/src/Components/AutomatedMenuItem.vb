' Menu item that on click opens its configured form type, modally when IsDialog is set, and then
' runs a report method located by reflection after an access check and an optional password check.
' Items register themselves in a shared map keyed by form type. The Form setter and Dispose keep
' that map current, so GetNode can return the tree node of the item that opens a given form.
Imports System.ComponentModel
Imports FENLEREN.Data.Extensions.Extensions
Namespace Components

    Public Class AutomatedMenuItem
        Inherits ToolStripMenuItem

        ''' <summary>
        ''' Shared by all instances, so a second item given the same form type replaces the first
        ''' entry.
        ''' </summary>
        Private Shared DC As New Dictionary(Of Type, AutomatedMenuItem)


        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(Name As String, ItemText As String, Form As Type)
            Me.New(Name, ItemText, Form, Nothing)
        End Sub

        Public Sub New(Name As String, ItemText As String, Form As Type, Image As Image)
            MyBase.New(ItemText, Image)
            Me.Form = Form
            MyBase.Name = Name
        End Sub

        Public Sub New(Name As String, ItemText As String, Report As String)
            Me.New(Name, ItemText, Report, Nothing)
        End Sub

        Public Sub New(Name As String, ItemText As String, Report As String, Image As Image)
            MyBase.New(ItemText, Image)
            Me.Report = Report
            MyBase.Name = Name
        End Sub

        Private Property Formulario As Type

        <Browsable(False), [ReadOnly](True)>
        Public Property TreeNode As TreeNode

        <Description("Indica el type del formulario que se activará al hacer click sobre la opción de menú")>
        <Category("Comportamiento")>
        <TypeConverter(GetType(FENLEREN.Windows.Components.DataFormSelector))>
        Public Property Form As Type
            Get
                Return Me.Formulario
            End Get
            Set(value As Type)
                ' Removing the old type first stops a reassigned or cleared item from leaving a
                ' stale entry behind.
                If Me.Formulario IsNot Nothing AndAlso DC.ContainsKey(Me.Formulario) Then DC.Remove(Me.Formulario)
                Me.Formulario = value
                If value IsNot Nothing Then
                    DC(value) = Me
                End If
            End Set
        End Property

        <Description("Indica si el formulario se mostrará al usuario como un cuadro de diálogo")>
        <Category("Comportamiento")>
        <DefaultValue(False)>
        Public Property IsDialog As Boolean

        <Description("Indica el informe que se activará al hacer click sobre la opción de menú")>
        <Category("Comportamiento")>
        <TypeConverter(GetType(FENLEREN.Windows.Components.MethodSelector))>
        Public Property Report As String

        ''' <summary>
        ''' Returns Nothing when no item is registered for the type.
        ''' </summary>
        Public Shared Function GetNode(Type As Type) As TreeNode
            If Not DC.ContainsKey(Type) Then Return Nothing
            Return DC(Type).TreeNode
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Drops the registration so the shared map does not hold on to a disposed item.
            If Formulario IsNot Nothing AndAlso DC.ContainsKey(Formulario) Then DC.Remove(Formulario)
            MyBase.Dispose(disposing)
        End Sub

#Region "Overrides"

        ''' <summary>
        ''' Both actions run on every click, the form first, and the base call then raises Click.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            ShowForm()
            ShowReport()
            MyBase.OnClick(e)
        End Sub

        Private Sub ShowReport()
            If Report <> String.Empty Then

                ' A denied level stops here, a password-required level loops until a match or a
                ' cancel, and any other level falls through to running the report.
                Select Case FENLEREN.Data.GlobalCompoments.Preferences.Permisos.GetRealAccess(Report)

                    Case FENLEREN.Data.Common.TiposDeAcceso.Negado

                        MessageBox.Show("El usuario no tiene permiso de acceso a la opción que trata de acceder." + vbNewLine + "Para más información contacte con el administrador de la aplicación.", "Acceso Denegado", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub

                    Case FENLEREN.Data.Common.TiposDeAcceso.RequiereContraseña

                        Dim S As String = String.Empty

                        Do

                            ' Cancel abandons the report, and a wrong password asks again with no
                            ' limit on attempts.
                            If Pribeza.WinForms.InputBox.ShowDialog("Se requiere contraseña", "Inserte la contraseña para acceder a la opción seleccionada", S, "*") = DialogResult.Cancel Then Exit Sub
                            If String.Compare(FENLEREN.Data.GlobalCompoments.Preferences.Permisos.GetRealPassword(Report), S) = 0 Then Exit Do

                            MessageBox.Show("La contraseña no es correcta. Inténtelo de nuevo.", "Contraseña incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Loop

                End Select

                ' Expected as Type:Method, so "Informes.Ventas:Imprimir" gives SF(0)
                ' "Informes.Ventas" and SF(1) "Imprimir".
                Dim SF = [Report].Split(":")
                Dim Type As Type = Nothing

                For Each assembly In AppDomain.CurrentDomain.GetAssemblies
                    ' The type name is matched ignoring case and without throwing, and the first
                    ' loaded assembly that has it wins.
                    Type = assembly.GetType(SF(0), False, True)
                    If Type IsNot Nothing Then Exit For
                Next

                If Type Is Nothing Then
                    MessageBox.Show("No se ha encontrado el Informe!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    For Each Method In Type.GetMethods
                        ' The public method name must match in case and carry
                        ' BlockableReportAttribute, and the method is invoked as Shared with the
                        ' owning form as its only argument.
                        If Method.Name = SF(1) AndAlso Method.GetCustomAttributes(GetType(BlockableReportAttribute), False).Length <> 0 Then
                            Try
                                Method.Invoke(Nothing, {FindForm()})
                            Catch ex As Exception
                                ' Keeps the original exception as the inner one and adds the
                                ' report key, name and caption to identify the menu entry.
                                Throw New ArgumentException($"Se ha producido un error cargando el siguiente informe: {Report}; {Name}; {Text}", ex)
                            End Try
                            Exit Sub
                        End If
                    Next
                    MessageBox.Show("No se ha encontrado el Informe!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End Sub

        Private Sub ShowForm()

            If IsDialog Then
                FENLEREN.Windows.Tools.Tools.ShowDialog(Form)
            Else
                FENLEREN.Windows.Tools.Tools.ShowForm(Form)
            End If

        End Sub

        Private Function FindForm() As Form
            ' A submenu item's Owner is its drop-down, so the walk climbs to the top-level item,
            ' whose Owner sits on the form.
            Dim ToolStripItem As ToolStripMenuItem = Me
            While ToolStripItem.OwnerItem IsNot Nothing
                ToolStripItem = ToolStripItem.OwnerItem
            End While
            Return ToolStripItem.Owner.FindForm
        End Function

#End Region

    End Class

End Namespace
