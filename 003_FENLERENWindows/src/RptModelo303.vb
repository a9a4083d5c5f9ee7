Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The report class of the form 303 layout (RptModelo303.rpt), which CachedRptModelo303 builds.
''' </summary>
<ToolboxItem(False)>
Public Class RptModelo303
    Inherits ReportClass

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The setter discards its value; this property always returns the same file name.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "RptModelo303.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "FENLEREN.Windows.RptModelo303.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

End Class
