' Designer half of a blockable dialog that holds its designer component container and a protected
' report definition, and releases the container before the base dialog when disposed.
Imports FENLEREN.Data
Imports System.Windows.Forms
Imports FENLEREN.Windows.Components
Namespace Movimientos.Compras
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("Movimientos de Compra", "Conformación de facturas")> Partial Public Class FrmConformaCompras
    Inherits FENLEREN.Windows.Components.BaseDialog

    'Requerida por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Protected RD As Pribeza.Data.ReportDefinition

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block lets the base dialog clean up even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
