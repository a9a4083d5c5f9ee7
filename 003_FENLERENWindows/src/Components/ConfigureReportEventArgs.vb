' Event-argument types that carry report setup data to handlers. ConfigureSearchEventArgs passes
' the print-documents dialog and a ReportDefinition that handlers can replace.
' ConfigureReportEventArgs passes a definition, a set of ID strings and an SQL parameter, all
' fixed at construction.
Imports System.ComponentModel
Imports Pribeza.Data
Imports System.Data.SqlClient

Namespace Components
Public Class ConfigureSearchEventArgs
    Inherits AddingNewEventArgs

    Private DLG As Movimientos.CommonDialogs.DlgPrintDocuments

    Sub New(ByVal Dialogo As Movimientos.CommonDialogs.DlgPrintDocuments, ByVal Report As ReportDefinition)
        DLG = Dialogo
        Me.Report = Report
    End Sub

    ReadOnly Property Dialogo As Movimientos.CommonDialogs.DlgPrintDocuments
        Get
            Return DLG
        End Get
    End Property

    ''' <summary>
    ''' Report is writable, unlike Dialogo, so a handler can replace the definition it was given.
    ''' </summary>
    Property Report As ReportDefinition

End Class
Public Class ConfigureReportEventArgs
    Inherits System.EventArgs

    ''' <summary>
    ''' The three values are stored as given and exposed through read-only properties with no
    ''' validation.
    ''' </summary>
    Sub New(ByVal Definition As ReportDefinition, ByVal IDs() As String, ByVal IDParam As SqlParameter)
        _Definition = Definition
        _IDs = IDs
        _IDParam = IDParam
    End Sub

    Private _Definition As ReportDefinition
    Public ReadOnly Property Definition As ReportDefinition
        Get
            Return _Definition
        End Get
    End Property

    Private _IDs As String()
    Public ReadOnly Property IDs As String()
        Get
            Return _IDs
        End Get
    End Property

    Private _IDParam As SqlParameter
    Public ReadOnly Property IDParam As SqlParameter
        Get
            Return _IDParam
        End Get
    End Property
End Class
End Namespace
