' Designer-side partial declaration of a blockable data form, holding its radio group plus
' form-level state for a report definition and certificate bytes with password.
Imports Pribeza

Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Components.BlockableForm("Herramientas", "Configuración")> Partial Public Class FrmConfiguracion
  Inherits WinForms.DataForm

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents RadioBoxGroup2 As WinForms.RadioBoxGroup

  Private RD As Pribeza.Data.ReportDefinition
  ''' <summary>
  ''' Raw certificate bytes, kept alongside CertPassword as a pair.
  ''' </summary>
  Private CertContent() As Byte
  Private CertPassword As String
End Class
End Namespace
