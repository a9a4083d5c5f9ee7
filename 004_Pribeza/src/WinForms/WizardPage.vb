' Base for wizard pages: a language-aware form with assembly-settable Wizard and LastPage links
' that raises ValidatePage so handlers can cancel through CancelEventArgs.
Imports Pribeza.Language
Namespace WinForms
Public Class WizardPage
    Inherits LanguageForm

    Public Event ValidatePage(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    ''' <summary>
    ''' The event is raised synchronously, so any Cancel a handler sets is already on e when this
    ''' returns.
    ''' </summary>
    Protected Friend Overridable Sub OnValidatePage(ByVal e As System.ComponentModel.CancelEventArgs)
        RaiseEvent ValidatePage(Me, e)
    End Sub
    Private Asistente As Wizard = Nothing
    Public Property Wizard() As Wizard
        Get
            Return Asistente
        End Get
        Friend Set(ByVal value As Wizard)
            Asistente = value
        End Set
    End Property

    Private Ultima As WizardPage = Nothing
    Public Property LastPage() As WizardPage
        Get
            Return Ultima
        End Get
        Friend Set(ByVal value As WizardPage)
            Ultima = value
        End Set
    End Property

End Class

End Namespace
