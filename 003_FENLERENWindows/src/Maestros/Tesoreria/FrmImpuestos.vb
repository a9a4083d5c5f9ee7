' Designer part of a window derived from Components.BaseWindow and tagged with a BlockableForm
' attribute; it declares controls for three account entries and frees its component container on
' disposal.
Option Explicit On
Option Strict On

Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros
Imports System.Windows.Forms

Namespace Maestros.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Components.BlockableForm("Maestros de Tesorería", "Definición de Tipos de IVA")> _
Partial Public Class FrmImpuestos
    Inherits Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each account entry pairs a code box, a search button, a name box and labels; WithEvents lets
    ''' Handles clauses bind to them.
    ''' </summary>
    Friend WithEvents TxtNombreCtaVentasImportRectificativas As BaseControls.TextBox
    Friend WithEvents CmdCtaVentasImportRectificativas As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCtaVentasImportRectificativas As BaseControls.TextBox
    Friend WithEvents LblCtaVentasImportRectificativas As BaseControls.Label
    Friend WithEvents CmdCtaISPCompras As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdCtaISPVentas As Pribeza.WinForms.SearchButton
    Friend WithEvents LblCtaISPCompras As BaseControls.Label
    Friend WithEvents txtCtaISPCompras As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaISPCompras As BaseControls.TextBox
    Friend WithEvents txtCtaISPVentas As BaseControls.TextBox
    Friend WithEvents TxtNombreCtaISPVentas As BaseControls.TextBox
    Friend WithEvents LblNombreCtaISPCompras As BaseControls.Label
    Friend WithEvents LblCtaISPVentas As BaseControls.Label
    Friend WithEvents LblNombreCtaISPVentas As BaseControls.Label

    ''' <summary>
    ''' Declared with Dim, so private to the class.
    ''' </summary>
    Dim RD As Pribeza.Data.ReportDefinition

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not finalization, and only if one
        ' exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so base cleanup happens even without a container.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
