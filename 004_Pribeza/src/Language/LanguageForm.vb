Imports System.Windows.Forms

Namespace Language
    ''' <summary>
    ''' Formulario con funciones adicionales para el manejo de idiomas
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class LanguageForm : Inherits Form

#Region "Ayudas"
        ''' <summary>
        ''' Muestra el mensaje pedido expandiendo las texto rodeado por simbolos de % por variables de texto definidas
        ''' </summary>
        ''' <param name="MessageName">Nombre del mensaje que se desea mostrar</param>
        ''' <param name="Extensions"></param>
        Public Overloads Function ShowMessage(ByVal MessageName As String, ByVal ParamArray Extensions() As String) As DialogResult
            ' Keys come from the runtime type, so a form derived from LanguageForm finds its
            ' messages under its own name, e.g. "App.FrmMain.Messages.Saved". This throws when no
            ' default language has been set.
            If Language.DefaultLanguage Is Nothing Then Throw New Exception("No ha definido el lenguaje por defecto!")

            Return (Language.DefaultLanguage.ShowMessage(Me, MyBase.GetType().FullName & ".Messages." & MessageName, Extensions))
        End Function

        Public Overloads Function GetMessageText(ByVal MessageName As String, ByVal ParamArray Extensions() As String) As String
            If Language.DefaultLanguage Is Nothing Then Throw New Exception("No ha definido el lenguaje por defecto!")

            Return (Language.DefaultLanguage.GetString(MyBase.GetType().FullName & ".Messages." & MessageName, Extensions))
        End Function

        Public Overloads Function GetString(ByVal StringName As String, ByVal ParamArray Extensions() As String) As String
            If Language.DefaultLanguage Is Nothing Then Throw New Exception("No ha definido el lenguaje por defecto!")

            ' Strings live under ".Strings." and messages under ".Messages.", so the same name can
            ' exist in both.
            Return (Language.DefaultLanguage.GetString(MyBase.GetType().FullName & ".Strings." & StringName, Extensions))
        End Function
#End Region

#Region "Eventos"
        ''' <summary>
        ''' Without a default language the form loads untranslated instead of throwing. StoreToForm
        ''' runs before MyBase.OnLoad, so Load handlers already see the translated texts and
        ''' tooltips.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            If Language.DefaultLanguage IsNot Nothing Then
                'Sincroniza el idioma previo a lanzar el evento onload, de esta forma el dialogo ya estara sincronizado
                'cuando el evento onload lo manipule
                Language.DefaultLanguage.StoreToForm(Me, MainToolTip)

            End If

            MyBase.OnLoad(e)

        End Sub
#End Region
    End Class
End Namespace
