' Computes a grid row's line amount from its ClUds, ClPrecio and ClDto1 to ClDto3 cells through
' the shared GetImporteLinea routine.
Imports mabolibs = Pribeza.MainLibrary
Imports Pribeza.Controles
Imports Pribeza.WinForms


Namespace Movimientos.Ventas
    Partial Public Class FrmFacturasVinculadas
        Inherits Global.FENLEREN.Windows.Components.BaseWindow

#Region " Properties"

#End Region

        ''' <summary>
        ''' Overridable, so derived forms can replace the calculation.
        ''' </summary>
        Protected Overridable Function CalculaImporteLinea(Cells As DGVCellCollection) As Decimal
            ' Cell values are passed uncast, leaving conversion to GetImporteLinea.
            Return Global.FENLEREN.Data.Math.Math.GetImporteLinea(Cells(ClUds.ColumnIndex).Value, Cells(ClPrecio.ColumnIndex).Value, Cells(ClDto1.ColumnIndex).Value, Cells(ClDto2.ColumnIndex).Value, Cells(ClDto3.ColumnIndex).Value)
        End Function
    End Class

End Namespace
