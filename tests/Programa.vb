Imports System.Windows.Forms
Imports Xunit
Imports FENLEREN.Windows.Components

''' <summary>
''' The program's main window as the start opens it (New FrmInicio, shown), behind the licence, in the test company;
''' menu items are clicked as the user clicks them. One main window serves every test.
''' </summary>
Friend Module Programa

    Private Inicio As FENLEREN.Windows.FrmInicio

    Friend Function VentanaPrincipal() As FENLEREN.Windows.FrmInicio
        If Inicio Is Nothing OrElse Inicio.IsDisposed Then
            BaseDeDatos.EmpresaDePrueba()
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
            Inicio = New FENLEREN.Windows.FrmInicio()
            Inicio.Show()
            Application.DoEvents()
        End If
        Return Inicio
    End Function

    ''' <summary>The menu item of that name, anywhere in the main menu.</summary>
    Friend Function Opcion(Nombre As String) As AutomatedMenuItem
        Dim Item = Opciones(VentanaPrincipal().MainMenuStrip.Items).FirstOrDefault(Function(I) I.Name = Nombre)
        Assert.True(Item IsNot Nothing, "No hay opción de menú " & Nombre)
        Return Item
    End Function

    Friend Iterator Function Opciones(Items As ToolStripItemCollection) As IEnumerable(Of AutomatedMenuItem)
        For Each Item In Items.OfType(Of ToolStripMenuItem)
            If TypeOf Item Is AutomatedMenuItem Then Yield CType(Item, AutomatedMenuItem)
            For Each Hijo In Opciones(Item.DropDownItems)
                Yield Hijo
            Next
        Next
    End Function

    ''' <summary>
    ''' Clicks the menu item and gives the window it opened inside the main window. An error raised while the window
    ''' loads fails the test.
    ''' </summary>
    Friend Function AbreVentana(Nombre As String) As Form
        VentanaPrincipal()
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList
        Dim Fallo As Exception = Nothing
        Dim H As Threading.ThreadExceptionEventHandler = Sub(s, e) If Fallo Is Nothing Then Fallo = e.Exception
        AddHandler Application.ThreadException, H
        ' The windows earlier tests closed are finalized before a new one opens, while this thread waits: Mono's
        ' finalizer thread disposes their controls and fonts through libgdiplus, and beside the fonts a new window
        ' makes it crashed now and then (glibc "double free" in GdipDeleteFont on that thread).
        GC.Collect() : GC.WaitForPendingFinalizers()
        Try
            Opcion(Nombre).PerformClick()
            Application.DoEvents()
        Finally
            RemoveHandler Application.ThreadException, H
        End Try
        If Fallo IsNot Nothing Then Throw New Exception(Nombre, Fallo)
        Dim Nueva = Application.OpenForms.Cast(Of Form).Except(Antes).FirstOrDefault
        Assert.True(Nueva IsNot Nothing, Nombre & " no abrió ninguna ventana")
        Return Nueva
    End Function

    ''' <summary>Closes the window as the user does and runs the events it raises.</summary>
    Friend Sub Cierra(Ventana As Form)
        Ventana.Close()
        Application.DoEvents()
        If Not Ventana.IsDisposed Then Ventana.Dispose()
    End Sub

End Module
