Imports System.ComponentModel
Imports Crystal = CrystalDecisions.CrystalReports.Engine
Imports Pribeza.Database
Imports FENLEREN.Windows.Components

Namespace Maestros.Articulos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<BlockableForm("Articulos", "Gestión de Artículos")>
Partial Public Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow
    ' Mono's Chart (DataVisualization) implements no ChartAreas, Legends, Series nor BeginInit/EndInit: the diagram is left empty there.
    Private Shared ReadOnly ConGrafico As Boolean = Type.GetType("Mono.Runtime") Is Nothing

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Nullable so that Nothing can mean no position is held. Point.Empty is (0,0), which is a real
    ''' location at the chart's top-left corner, so it cannot serve as that marker.
    ''' </summary>
    Private ChartMouseLocation As Point?

End Class
End Namespace
