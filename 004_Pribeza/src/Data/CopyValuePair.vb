' Pairs a source identifier with the destination identifier it is copied to. As a structure it is
' copied by value, so changing a copy's properties leaves the original unchanged.
Namespace Data
Public Structure CopyValuePair
    Private _SourceID As String
    Private _DestinationID As String
    Public Sub New(SourceID As String, DestinationID As String)
        Me.SourceID = SourceID
        Me.DestinationID = DestinationID
    End Sub
    Public Property SourceID As String
        Get
            Return _SourceID
        End Get
        Set(value As String)
            _SourceID = value
        End Set
    End Property
    Public Property DestinationID As String
        Get
            Return _DestinationID
        End Get
        Set(value As String)
            _DestinationID = value
        End Set
    End Property
End Structure
End Namespace
