' Adds controls and state to the form: a pending unit quantity kept in the form's Tag and shown on
' LblUds, two flags, and a Bases generator. The grid's cell-button handler calls
' Bases.ShowUbicaciones or Bases.ShowLotes for the clicked row.
Imports Pribeza.Data
Imports Pribeza.Extensions
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.GlobalCompoments.Preferences
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Movimientos.Ventas
Imports Pribeza.WinForms
Imports System.Data.SqlClient


Namespace Movimientos.TPV
Partial Public Class FrmTickets
    Inherits BaseWindow



    Protected Friend WithEvents LblObservacionesPantalla As BaseControls.Label
    Protected Friend WithEvents TxtObservacionesPantalla As BaseControls.TextBox

    Protected Friend WithEvents LblObservacionesImpresora As BaseControls.Label
    Protected Friend WithEvents TxtObservacionesImpresora As BaseControls.TextBox

    Public WithEvents CmdSearchAlmacen As SearchButton

    Public WithEvents TxtDtoTarjeta As BaseControls.NumericTextBox
    Public WithEvents CmdSearchCaja As SearchButton
    Protected Friend WithEvents CmdExportPDF As ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As ToolStripSplitButton
    Public WithEvents TsPrintRegalo As ToolStripSplitButton
    ''' <summary>
    ''' The quantity lives in Me.Tag rather than a field, and any non-numeric Tag, Nothing included,
    ''' reads as 1. With two unit decimals, setting 2.5 shows "x 2.50" and reveals LblUds, while
    ''' setting 1 hides the label.
    ''' </summary>
    Private Property Unidades As Decimal
        Get
            Dim dblValue As Decimal
            If IsNumeric(Me.Tag) Then
                dblValue = CDec(Me.Tag)
            Else
                dblValue = 1
            End If
            Return dblValue
        End Get
        Set(value As Decimal)
            Me.Tag = value
            Me.LblUds.Text = "x " & FormatNumber(value,
                                                  FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades,
                                                  TriState.True,
                                                  TriState.False,
                                                  TriState.True)
            Me.LblUds.Visible = value <> 1
        End Set
    End Property


    Private Property AutoImprimir As Boolean
    Protected Property DisableAutoRecal() As Boolean

    Protected WithEvents Bases As Data.Movimientos.Almacen.BasesGenerator

    ''' <summary>
    ''' Routes clicks by column: the location and lot columns each pass DB.ID and the clicked row
    ''' index to Bases, and clicks in any other column do nothing. Bases must be assigned before
    ''' such a click.
    ''' </summary>
    Private Sub DgvArticulos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DgvArticulos.CellButtonClick
        Select Case e.ColumnIndex
            Case Me.ClUbicacion.ColumnIndex
                Me.Bases.ShowUbicaciones(Me, Me.DB.ID, e.RowIndex, 0, Nothing)
            Case Me.ClLote.ColumnIndex
                Me.Bases.ShowLotes(Me, Me.DB.ID, e.RowIndex, 0, Nothing)
        End Select

    End Sub


End Class
End Namespace
