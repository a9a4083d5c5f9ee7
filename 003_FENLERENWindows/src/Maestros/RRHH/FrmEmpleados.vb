' Designer-side part of a form deriving from BaseWindow: declares toolbar, label, numeric box,
' check box and Poblaciones fields, two ListViewGroup dictionaries, and disposal of the designer's
' component container.
Imports Pribeza.Data
Imports FENLEREN.Data.Maestros.RRHH

Namespace Maestros.RRHH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<FENLEREN.Windows.Components.BlockableForm("Recursos Humanos", "Gestión de empleados")>
Partial Public Class FrmEmpleados
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose, not during finalization, and
        ' skipped when never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, after the components are released.
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents TsAddAusencia As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblEdad As BaseControls.Label
    Friend WithEvents TxtEdad As BaseControls.NumericTextBox
    Friend WithEvents ChkTeletrabaja As Pribeza.WinForms.CheckBox
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones

    ''' <summary>
    ''' Neither dictionary is created here, so both stay Nothing until assigned.
    ''' </summary>
    Protected DCAusencias As Dictionary(Of String, ListViewGroup)
    Protected DCTotales As Dictionary(Of ListViewGroup, Integer)

End Class
End Namespace
