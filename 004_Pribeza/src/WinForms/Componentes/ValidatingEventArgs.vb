' Extends CancelEventArgs with a read-only LastValue string that is fixed at construction. The
' second constructor also presets the Cancel flag.
Imports System.ComponentModel

Namespace WinForms.Componentes
  Public Class ValidatingEventArgs : Inherits CancelEventArgs

    ''' <summary>
    ''' Starts as an empty string, though both constructors overwrite it.
    ''' </summary>
    Private ReadOnly UltimoValor As String = ""

    Public Sub New(ByVal LastValue As String)
      MyBase.New()
      Me.UltimoValor = LastValue
    End Sub
    Public Sub New(ByVal LastValue As String, ByVal Cancel As Boolean)
      MyBase.new(Cancel)
      Me.UltimoValor = LastValue
    End Sub

    Public ReadOnly Property LastValue() As String
      Get
        Return Me.UltimoValor
      End Get
    End Property

  End Class
End Namespace
