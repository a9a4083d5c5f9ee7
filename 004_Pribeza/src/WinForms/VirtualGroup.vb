' Holds one group of data rows: a numeric ID, header text and the rows placed in it. The row list
' starts empty, and Items returns that same list, so callers add rows to it directly.
Namespace WinForms
Friend Class VirtualGroup
    Private _ID As Int32
    Private _Header As String
    Private _Items As System.Collections.Generic.List(Of System.Data.DataRow)
    Public Sub New(ByVal ID As Int32, ByVal Header As String)
        _ID = ID
        _Header = Header
        _Items = New System.Collections.Generic.List(Of System.Data.DataRow)
    End Sub
    Public ReadOnly Property ID As Int32
        Get
            Return _ID
        End Get
    End Property
    Public ReadOnly Property Header As String
        Get
            Return _Header
        End Get
    End Property
    Public ReadOnly Property Items As System.Collections.Generic.List(Of System.Data.DataRow)
        Get
            Return _Items
        End Get
    End Property
End Class
End Namespace
