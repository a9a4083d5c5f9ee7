' Cancelable event data for an update of one record, carrying its ID, a Signo value and a
' DbTransaction. All three are set once at construction and exposed read-only, so handlers can
' read them and set Cancel but cannot change them.
Imports System.Data.Common
Imports System.ComponentModel

Namespace Data
    Public Class UpdateEventArgs
        Inherits CancelEventArgs
        Private ReadOnly TRS As DbTransaction
        Private ReadOnly Tipo As Signo
        Private ReadOnly Codigo As String
        Public Sub New(ByVal ID As String, ByVal Signo As Signo, ByVal Transaction As DbTransaction)
            MyBase.New()
            Me.Tipo = Signo
            Me.Codigo = ID
            Me.TRS = Transaction
        End Sub
        Public Sub New(ByVal ID As String, ByVal Signo As Signo, ByVal Transaction As DbTransaction, ByVal Cancelar As Boolean)
            MyBase.New(Cancelar)
            Me.Tipo = Signo
            Me.Codigo = ID
            Me.TRS = Transaction
        End Sub
        Public ReadOnly Property Signo() As Signo
            Get
                Return Me.Tipo
            End Get
        End Property
        Public ReadOnly Property ID() As String
            Get
                Return Codigo
            End Get
        End Property
        ''' <summary>
        ''' Returns the transaction given at construction, which is Nothing if the caller passed
        ''' none.
        ''' </summary>
        Public ReadOnly Property Transaction() As DbTransaction
            Get
                Return TRS
            End Get
        End Property
    End Class

End Namespace
