Imports System.ComponentModel
Imports System.Data.Common
Namespace WinForms
    ''' <summary>
    ''' Arguments for Execute Copy in the Current Context 
    ''' </summary>
    Public Class DBCopyEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Private _SourceID As String
        Private _DestinationID As String
        Private _Transaction As System.Data.Common.DbTransaction
        ''' <summary>
        ''' All values are set only here. Cancel comes from CancelEventArgs and starts False.
        ''' </summary>
        Sub New(ByVal TRS As DbTransaction, ByVal SourceID As String, ByVal DestinationID As String)
            Me._Transaction = TRS
            Me._SourceID = SourceID
            Me._DestinationID = DestinationID
        End Sub

        ''' <summary>
        ''' ID of Source Copy
        ''' </summary>
        Public ReadOnly Property SourceID() As String
            Get
                Return Me._SourceID
            End Get
        End Property
        ''' <summary>
        ''' ID of Destination Copy
        ''' </summary>
        Public ReadOnly Property DestinationID() As String
            Get
                Return Me._DestinationID
            End Get
        End Property
        ''' <summary>
        ''' Current Transaction of Context
        ''' </summary>
        Public ReadOnly Property Transaction() As DbTransaction
            Get
                Return Me._Transaction
            End Get
        End Property
    End Class
End Namespace
