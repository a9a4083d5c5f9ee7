Imports System.ComponentModel
Imports System.Data.Common

Namespace Data
''' <summary>
''' Datos para el evento InsertingNew
''' </summary>
Public Class InsertNewEventArgs
    Inherits CancelEventArgs

    ''' <summary>
    ''' Setting Cancel in a handler asks that the insert be abandoned. ID is generated before
    ''' insertion, and Transaction is the one the insert runs in, so handler work can join it.
    ''' </summary>
    Private ReadOnly TRS As DbTransaction
    Private ReadOnly Codigo As String
    ''' <summary>
    ''' Crea una nueva instancia de la clase InsertNewEventArgs
    ''' </summary>
    ''' <param name="ID">ID Generado para el insert</param>
    ''' <param name="Transaction">Transacción en la que se relaiza la inserción</param>
    Public Sub New(ByVal ID As String, ByVal Transaction As DbTransaction)
        TRS = Transaction
        Codigo = ID
    End Sub
    ''' <summary>
    ''' Crea una nueva instancia de la clase InsertNewEventArgs
    ''' </summary>
    ''' <param name="ID">ID Generado para el insert</param>
    ''' <param name="Transaction">Transacción en la que se relaiza la inserción</param>
    ''' <param name="Cancel">Establece si se debe cancelar la inserción</param>
    Public Sub New(ByVal ID As String, ByVal Transaction As DbTransaction, ByVal Cancel As Boolean)
        ' Lets the raiser start with Cancel already set; the other constructor starts with false.
        MyBase.New(Cancel)
        TRS = Transaction
        Codigo = ID
    End Sub

    Public ReadOnly Property ID As String
        Get
            Return Codigo
        End Get
    End Property

    Public ReadOnly Property Transaction As DbTransaction
        Get
            Return TRS
        End Get
    End Property

End Class

End Namespace 'Namespace Pribeza.Data
