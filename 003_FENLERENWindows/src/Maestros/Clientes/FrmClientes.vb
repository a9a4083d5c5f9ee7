' Holds designer-declared fields of a customer-management window derived from BaseWindow:
' ColumnHeader columns, a DgvTitle caption and a nullable chart point. Because the class is
' Partial, these fields are visible to code in any declaration of FrmClientes.
Imports Guifreaks.NavigationBar
Imports CrystalDecisions.CrystalReports.Engine
Imports Pribeza.Validate
Imports Pribeza.Collections
Imports Pribeza.Memory
Imports Pribeza.Internet
Imports Pribeza.IO
Imports Pribeza.WinForms
Imports Pribeza.Windows
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Mail.Sender
Imports FENLEREN.Printing
Imports FENLEREN.Reporting
Imports FENLEREN.SII.Sender
Imports FENLEREN.Application
Imports FENLEREN.Windows.INI
Imports FENLEREN.Windows.Maestros.Articulos
Imports FENLEREN.Windows.Listas
Imports FENLEREN.Documentals
Imports FENLEREN.Scripting
Imports FENLEREN.Windows.Tesoreria
Imports FENLEREN.Windows.Proyectos
Imports FENLEREN.Controllers
Imports FENLEREN.Windows.BI
Imports FENLEREN.Windows.Contabilidad
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Security
Imports System.Windows.Forms.DataVisualization.Charting
Imports CrystalDecisions.Shared
Imports FENLEREN.Windows.DataBase
Imports FENLEREN.Windows.Maestros.Contabilidad
Imports FENLEREN.Windows.Formularios
Imports LI = FENLEREN.Windows.Listas.Instructions
Namespace Maestros.Clientes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<BlockableForm("Clientes y Proveedores", "Gestión de Clientes")>
Partial Public Class FrmClientes
    Inherits BaseWindow
    ' Mono's Chart (DataVisualization) implements no ChartAreas, Legends, Series nor BeginInit/EndInit: the diagram is left empty there.
    Private Shared ReadOnly ConGrafico As Boolean = Type.GetType("Mono.Runtime") Is Nothing

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods of this class subscribe to the headers' events through
    ''' Handles clauses and lets other code in the assembly reach them. Assigning a new object to
    ''' one of these fields moves those Handles subscriptions to the new object.
    ''' </summary>
    Friend WithEvents ClEntConcepto As ColumnHeader
    Friend WithEvents ClTksTicket As ColumnHeader
    Friend WithEvents LblTickets As BaseControls.DgvTitle
    Friend WithEvents ClRsvReferencia As ColumnHeader
    Friend WithEvents ClRdvObservaciones As ColumnHeader
    Friend WithEvents ClRpdObservaciones As ColumnHeader
    Friend WithEvents ClRPObs As ColumnHeader
    Friend WithEvents ClRsvTicket As ColumnHeader
    Friend WithEvents ClDtRsvVariante As ColumnHeader
    Friend WithEvents ClDtRsvUdMedida As ColumnHeader

    ''' <summary>
    ''' Point? starts as Nothing, so "no position recorded" stays distinct from a real (0, 0)
    ''' position. Check HasValue before reading Value.
    ''' </summary>
    Dim ChartMouseLocation As Point?

End Class
End Namespace
