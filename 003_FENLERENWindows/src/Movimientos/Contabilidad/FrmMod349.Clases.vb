' Declares helper types nested in the FrmMod349 form. KeyDC holds an optional Periodos349 value,
' and CdFactura pairs an integer Ejercicio with a string Numero.
#Region "Imports"

Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Components

#End Region

Namespace Movimientos.Contabilidad

    Partial Public Class FrmMod349
        Inherits BaseWindow

#Region "Tipos anidados"

        Partial Private Structure KeyDC

            ''' <summary>
            ''' Nullable, so a default KeyDC starts with no period (Nothing).
            ''' </summary>
            Private _PeriodoRect As Periodos349?

            Public Property PeriodoRect As Periodos349?
                Get
                    Return _PeriodoRect
                End Get
                Set(value As Periodos349?)
                    _PeriodoRect = value
                End Set
            End Property

        End Structure

        Private Class CdFactura

            Public Property Ejercicio As Integer

            Public Property Numero As String

        End Class

#End Region

    End Class

End Namespace
