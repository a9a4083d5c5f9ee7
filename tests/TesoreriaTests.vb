Imports Xunit
Imports System.Windows.Forms
Imports FENLEREN.Data.GlobalCompoments

''' <summary>
''' The Tesorería menu's collection jobs and the treasury forecast, each through its menu item, its form and the
''' form's own actions, behind the licence against the SQL Server stand-in. Codes of this file begin with W.
''' </summary>
Public Class TesoreriaTests

    ''' <summary>A control of the form by its designer name.</summary>
    Private Shared Function Control(Of T As System.Windows.Forms.Control)(F As Form, Nombre As String) As T
        Dim Hallados = F.Controls.Find(Nombre, True)
        Assert.True(Hallados.Length > 0, "No hay control " & Nombre)
        Return CType(CObj(Hallados(0)), T)
    End Function

    Private Shared Sub Inicio()
        VentanaPrincipal()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
    End Sub

    <Fact>
    Public Sub PrevisionTesoreriaMuestraElCalendarioDelEjercicio()
        Inicio()
        Dim F = AbreVentana("MnuPrevisionTesoreria")
        Try
            Dim Dgv = Control(Of FENLEREN.Windows.BaseControls.DataGridView)(F, "DGVCalendario")
            Assert.Equal(31, Dgv.Rows.Count)
        Finally
            Cierra(F)
        End Try
    End Sub

End Class
