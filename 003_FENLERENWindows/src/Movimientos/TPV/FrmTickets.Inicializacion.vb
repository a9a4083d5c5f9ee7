' Builds the ticket form and releases its designer components on disposal, keeping three print
' helpers created with the form, one each for the ticket, A4 ticket and gift ticket templates.
Imports FENLEREN.Data.Maestros.Otros

Namespace Movimientos.TPV
Partial Public Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Declaraciones"

    'Requerido por el Diseñador de Windows Forms

    Private PrintHelper As Components.PrintHelper = New Components.PrintHelper(TipoPlantillas.Ticket)
    Private A4PrintHelper As Components.PrintHelper = New Components.PrintHelper(TipoPlantillas.TicketA4)
    Private GiftHelper As Components.PrintHelper = New Components.PrintHelper(TipoPlantillas.TicketRegalo)
    Private Property ForzarDialogo As Boolean = False

#End Region

#Region "Constructor"

    Public Sub New()

        ' Llamada inicial al Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

#End Region

    <System.Diagnostics.DebuggerStepThrough()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base class disposal run even when disposing the designer
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' Clearing the field lets a repeated Dispose call skip this block through the
                ' Nothing check.
                components = Nothing
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
