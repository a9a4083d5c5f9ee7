Namespace WinForms
''' <summary>
''' Proporciona datos a los eventos del tipo Formulario_ConfigurarControles (Formulario.ConfigurarControles)
''' </summary>
Public Class ConfigureFormEventArgs
  Inherits System.ComponentModel.HandledEventArgs

  ''' <summary>
  ''' This is a HandledEventArgs, so a handler can set Handled to tell the caller it has configured
  ''' the form.
  ''' </summary>
  Public Sub New(Form As Form, ParentControl As Control)
    MyBase.New()
    _Form = Form
    _ParentControl = ParentControl
  End Sub

  ''' <summary>
  ''' Recupera el Control en el que se almacenan todos los controles del formulario.
  ''' </summary>
  Public ReadOnly Property ParentControl As Control
    Get
      Return _ParentControl
    End Get
  End Property
  Private ReadOnly _ParentControl As Control

  ''' <summary>
  ''' Recupera el formulario que va a configurarse.
  ''' </summary>
  Public ReadOnly Property Form As Form
    Get
      Return _Form
    End Get
  End Property
  Private ReadOnly _Form As Form

End Class
End Namespace
