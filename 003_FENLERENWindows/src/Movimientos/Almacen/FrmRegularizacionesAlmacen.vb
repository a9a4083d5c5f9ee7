' Declares the designer-managed part of a BaseWindow form. It holds the data objects, toolstrip
' buttons, search button, report definition and helper fields that the rest of the class works
' with, and it handles disposal. Fields declared WithEvents can be bound to handlers through
' Handles clauses. Dispose releases the component container and then passes control to the base
' window.
Option Strict On

Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports Pribeza.Data

Namespace Movimientos.Almacen
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    <BlockableForm("Movimientos de almacén", "Regularizacion de almacén")>
    Partial Public Class FrmRegularizacionesAlmacen
        Inherits BaseWindow

        ''' <summary>
        ''' Container for designer-created components; Dispose releases it only on the explicit
        ''' disposing path.
        ''' </summary>
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' WithEvents detaches handlers from the old object and attaches them to the new one
        ''' whenever one of these fields is reassigned.
        ''' </summary>
        Private WithEvents TRegAlm As FENLEREN.Data.Movimientos.Almacen.RegularizacionesAlmacen
        Private WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
        Private WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
        Private WithEvents TOperarios As FENLEREN.Data.Maestros.Otros.Operarios
        Private WithEvents CmdBuscarTarifa As Pribeza.WinForms.SearchButton
        Private WithEvents TLRegAlm As FENLEREN.Data.Movimientos.Almacen.LRegularizacionesAlmacen
        Private WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
        Private WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos

        Friend WithEvents TsWizard As System.Windows.Forms.ToolStripButton
        Friend WithEvents TsRecalculo As System.Windows.Forms.ToolStripButton
        Private DialogHelper As FENLEREN.Data.Movimientos.Almacen.BasesGenerator
        Private PrintHelper As PrintHelper
        Private TablaStock As String
        Private LastDate As Date
        Private LastAlmacen As String
        Private WithEvents RP As ReportDefinition
        Friend WithEvents CmdSendMail As System.Windows.Forms.ToolStripSplitButton
        Friend WithEvents CmdPrintPreview As System.Windows.Forms.ToolStripSplitButton
        Friend WithEvents CmdPrint As System.Windows.Forms.ToolStripSplitButton
        Friend WithEvents CmdExportPDF As System.Windows.Forms.ToolStripSplitButton
        Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Finally makes sure the base window is still disposed even if disposing the container
            ' throws.
            Try
                ' Skipped when disposing is False, the finalizer path, because managed components
                ' must not be touched there.
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

    End Class
End Namespace
