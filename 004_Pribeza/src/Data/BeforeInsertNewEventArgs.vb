' Lets handlers see and replace the identifier proposed for a new record before insertion, within
' the given transaction, and cancel it through the inherited Cancel flag.
Imports System.Data.Common

Namespace Data
Public Class BeforeInsertNewEventArgs
    Inherits System.ComponentModel.CancelEventArgs
    Private ReadOnly TRS As DbTransaction
    Private Codigo As String
    Private ReadOnly Maximo As Byte
    Public Sub New(ID As String, MaxLength As Byte, Transaction As DbTransaction)
        Codigo = ID
        Maximo = MaxLength
        TRS = Transaction
    End Sub
    ''' <summary>
    ''' Cancel is passed to the base class so the event can start out already cancelled.
    ''' </summary>
    Public Sub New(ID As String, MaxLength As Byte, Transaction As DbTransaction, Cancel As Boolean)
        MyBase.New(Cancel)
        Codigo = ID
        Maximo = MaxLength
        TRS = Transaction
    End Sub
    Public Property ID As String
        Get
            Return Codigo
        End Get
        Set(value As String)
            If value = "" Then
                value = "."
            End If
            If value.Length > Maximo Then
                value = value.Substring(0, Maximo)
            End If
            Codigo = value
        End Set
    End Property
    Public ReadOnly Property MaxLength As Byte
        Get
            Return Maximo
        End Get
    End Property
    Public Overloads ReadOnly Property Transaction As DbTransaction
        Get
            Return TRS
        End Get
    End Property
End Class
End Namespace
