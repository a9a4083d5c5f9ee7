Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine


''' <summary>
''' Report class of RptModelo303.rpt. The .rpt layout is not shipped: the report shows the data set that
''' the caller's ReportDefinition computes, under the title the layout carried.
''' </summary>
<ToolboxItem(False)> _
Public Class RptModelo303
    Inherits ReportClass

    Public Sub New()
        Me.SummaryInfo.ReportTitle = "Modelo 303"
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "RptModelo303.rpt"
        End Get
        Set(ByVal value As String)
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
        End Set
    End Property

End Class
