' Carries a database transaction to save-event handlers, which can work inside it or set Cancel.
Imports System.ComponentModel
Imports System.Data.Common

Namespace Data

    Public Class DBSaveEventArgs
        Inherits CancelEventArgs

        Private ReadOnly TRS As DbTransaction

        Friend Sub New(ByVal TRS As DbTransaction)
            ' Starts with Cancel set to False.
            MyBase.New(False)
            Me.TRS = TRS
        End Sub

        Public ReadOnly Property Transaction As DbTransaction
            Get
                Return TRS
            End Get
        End Property
    End Class
End Namespace
