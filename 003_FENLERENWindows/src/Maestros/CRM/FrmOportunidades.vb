' Declares the fields of a partial window class for commercial opportunities and releases its
' component container when it is disposed. The fields are labels, text boxes, a tab page, typed
' grid columns, CRM and client data components, and a secondary toolbar. Declaring them WithEvents
' lets other parts of the class handle their events through Handles clauses.
Imports FENLEREN.Data
Imports FENLEREN.Data.Common

Namespace Maestros.CRM

    <Auditable("Maestros de CRM", "Oportunidades comerciales")>
    Partial Public Class FrmOportunidades

        Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Windows Form Designer generated code "

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Friend WithEvents LblNotas As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents LblTlf As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TpDocumentacion As System.Windows.Forms.TabPage
        ''' <summary>
        ''' Each column type matches its values: numeric columns for priority, duration and
        ''' progress, date-picker columns for the three dates, and text columns for description and
        ''' comments.
        ''' </summary>
        Friend WithEvents ClPrioridad As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClFCreacion As Pribeza.WinForms.DGVDatePickerColumn
        ''' <summary>
        ''' Data components from the CRM namespace are held beside the controls, so their events can
        ''' be handled as well.
        ''' </summary>
        Friend WithEvents TTareas As FENLEREN.Data.Maestros.CRM.Tareas
        Friend WithEvents ClDescripcion As Pribeza.WinForms.DGVTextBoxColumn
        Friend WithEvents ClFVto As Pribeza.WinForms.DGVDatePickerColumn
        Friend WithEvents ClDuracion As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents ClProgreso As Pribeza.WinForms.DGVNumericColumn
        Friend WithEvents TTipoActividad As FENLEREN.Data.Maestros.CRM.TipoActividad
        Friend WithEvents ClComentarios As Pribeza.WinForms.DGVTextBoxColumn
        ''' <summary>
        ''' The activity type is picked from a combo column rather than typed freely.
        ''' </summary>
        Friend WithEvents ClTipoActividad As Pribeza.WinForms.DGVComboBoxColumn
        Friend WithEvents ClFRealizacion As Pribeza.WinForms.DGVDatePickerColumn
        Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents DgvTitleTareas As FENLEREN.Windows.BaseControls.DgvTitle
        Friend WithEvents TxtNombCliente As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents TxtNombDelegacion As FENLEREN.Windows.BaseControls.TextBox
        Friend WithEvents LblNombreFiscalCliente As FENLEREN.Windows.BaseControls.Label

        Friend WithEvents LblNombreDelegacion As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TClientesPotenciales As FENLEREN.Data.Maestros.CRM.ClientesPotenciales
        Friend WithEvents TContactos As FENLEREN.Data.Maestros.Clientes.Contactos
        Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
        Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        ''' <summary>
        ''' The duplicate button sits on the secondary toolbar after its separator.
        ''' </summary>
        Friend WithEvents TsDuplicar As System.Windows.Forms.ToolStripButton

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The Finally block runs the base disposal even if releasing the container throws.
            Try
                ' The container is released only on explicit disposal, not on the finalizer path
                ' where disposing is False.
                If disposing Then
                    ' The container stays Nothing when no component was added to it.
                    If Not (components Is Nothing) Then
                        components.Dispose()
                    End If
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

#End Region

    End Class 'FrmOportunidades

End Namespace
