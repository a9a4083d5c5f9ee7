Imports System.ComponentModel
Imports Crystal = CrystalDecisions.CrystalReports.Engine
Imports Pribeza.Database
Imports FENLEREN.Windows.Components

Namespace Maestros.Articulos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<BlockableForm("Articulos", "Gestión de Artículos")>
Partial Public Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Nullable so that Nothing can mean no position is held. Point.Empty is (0,0), which is a real
    ''' location at the chart's top-left corner, so it cannot serve as that marker.
    ''' </summary>
    Private ChartMouseLocation As Point?

End Class
End Namespace
