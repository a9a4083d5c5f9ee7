Imports System.ComponentModel

Namespace WinForms
    ''' <summary>
    ''' Provides data for the event that is raised when a primary identifier changes
    ''' </summary>
    Public Class ReplacingIDEventArgs
        Inherits CancelEventArgs

        Private ReadOnly Viejo As String
        Private ReadOnly Nuevo As String

        ''' <summary>
        ''' Cancel starts as False here; the three-argument overload lets the caller start it as
        ''' True.
        ''' </summary>
        Public Sub New(OldID As String, NewID As String)
            Viejo = OldID
            Nuevo = NewID
        End Sub

        Public Sub New(OldID As String, NewID As String, Cancel As Boolean)
            MyBase.New(Cancel)
            Viejo = OldID
            Nuevo = NewID
        End Sub

        ''' <summary>
        ''' Specifies what is the old value for the primary identifier
        ''' </summary>
        Public ReadOnly Property OldID As String
            Get
                Return Viejo
            End Get
        End Property

        ''' <summary>
        ''' Replacement value for the ID that is being changed
        ''' </summary>
        Public Property NewId As String
            Get
                Return Nuevo
            End Get
            Set(value As String)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' FailReason is fixed when the object is built; only Handled can change while handlers run.
    ''' </summary>
    Public Class ValidationFailsEventArgs
        Inherits EventArgs

        Private ReadOnly Motivo As ValidationFailsReason
        ''' <summary>
        ''' Starts False, so a handler has to set Handled to take over the failure.
        ''' </summary>
        Private Controlado As Boolean = False

        Public Sub New(Reason As ValidationFailsReason)
            Motivo = Reason
        End Sub

        ''' <summary>
        ''' Specifies what was the cause of the event
        ''' </summary>
        Public ReadOnly Property FailReason As ValidationFailsReason
            Get
                Return Motivo
            End Get
        End Property

        ''' <summary>
        ''' If set to true, the event won't raise the follow-up event for this reason.
        ''' </summary>
        Public Property Handled As Boolean
            Get
                Return Controlado
            End Get
            Set(value As Boolean)
                Controlado = value
            End Set
        End Property
    End Class
End Namespace
