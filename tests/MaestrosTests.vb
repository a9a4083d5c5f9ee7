Imports System.Windows.Forms
Imports Xunit
Imports FENLEREN.Windows.Components

''' <summary>
''' The Maestros menu of the main window: each master form opened from its menu item, a record typed into it
''' (its code in the ID box, left as the user leaves it, then its fields) and kept with the form's own Save,
''' read back by typing its code again, and deleted with the form's Delete after its confirmation. Codes start
''' with "M" (this file's prefix).
''' </summary>
Public Class MaestrosTests

    ''' <summary>A designer control of the window, by name.</summary>
    Private Shared Function Campo(Of T As Control)(Ventana As Form, Nombre As String) As T
        Dim Hallados = Ventana.Controls.Find(Nombre, True)
        Assert.True(Hallados.Length > 0, Ventana.Name & " no tiene " & Nombre)
        Return CType(Hallados(0), T)
    End Function

    ''' <summary>The master window the menu item opens (the main window shown first, so it is not taken for it).</summary>
    Private Shared Function Abre(Opcion As String) As BaseWindow
        Programa.VentanaPrincipal()
        Return CType(Programa.AbreVentana(Opcion), BaseWindow)
    End Function

    ''' <summary>Types the code in the window's ID box and leaves it, which loads the record or starts a new one.</summary>
    Private Shared Function Codigo(Ventana As BaseWindow, Valor As String) As Boolean
        Ventana.IDTextBox.Text = Valor
        Return Ventana.IDTextBox.Validar()
    End Function

    ''' <summary>
    ''' Runs the action answering each message box it shows with the given button (as the user would), and gives
    ''' the texts of the boxes seen.
    ''' </summary>
    Private Shared Function Respondiendo(Respuesta As DialogResult, Accion As Action) As List(Of String)
        Dim Vistos As New List(Of String)
        Dim Reloj As New Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each F In Application.OpenForms.Cast(Of Form).ToList
                                       If F.Modal Then
                                           ' Mono's message box keeps its text in a field of its own.
                                           Dim Texto = F.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(F)
                                           Vistos.Add(F.Text & ": " & CStr(Texto))
                                           F.DialogResult = Respuesta
                                       End If
                                   Next
                               End Sub
        Reloj.Start()
        Try
            Accion()
        Finally
            Reloj.Stop()
            Reloj.Dispose()
        End Try
        Return Vistos
    End Function

    ''' <summary>The window's Delete, confirmed with Yes.</summary>
    Private Shared Function Borra(Ventana As BaseWindow) As Boolean
        Dim Hecho As Boolean
        Dim Vistos = Respondiendo(DialogResult.Yes, Sub() Hecho = Ventana.Delete())
        Assert.Contains(Vistos, Function(V) V.Contains("¿Seguro que desea borrar el registro actual?"))
        Return Hecho
    End Function

    ''' <summary>
    ''' The simple masters (a code and a required name or description), one of each folder of the menu: a record
    ''' typed and saved, found again by its code, deleted.
    ''' </summary>
    <Theory>
    <InlineData("MnuZonas", "TxtNombre", "MZ1")>
    <InlineData("MnuSectores", "TxtNombre", "MS1")>
    <InlineData("MnuPeriodos", "TxtDescripcion", "M1")>
    <InlineData("MnuEstadoCRM", "txtNombre", "M1")>
    <InlineData("MnuFamilias", "TxtNombre", "MF1")>
    <InlineData("MnuMarcas", "TxtNombre", "MM1")>
    <InlineData("MnuUdMedida", "TxtNombre", "M1")>
    <InlineData("MnuTiposMovimientosAlm", "TxtNombre", "M1")>
    <InlineData("MnuCcoste", "txtNombre", "M1")>
    <InlineData("MnuComentariosPredef", "TxtDescripcion", "M1")>
    <InlineData("AutomatedMenuItem5", "TxtDescripcion", "M1")>
    <InlineData("MnuTiposMaquinas", "TxtDescripción", "M1")>
    <InlineData("MnuDivisas", "TxtDescripción", "M1")>
    <InlineData("MnuCajas", "TxtDescripción", "M1")>
    <InlineData("MnuTiposPago", "TxtDescripción", "M1")>
    Public Sub UnMaestroSimpleGuardaEncuentraYBorraSuRegistro(Opcion As String, Nombre As String, Cod As String)
        Dim Ventana = Abre(Opcion)
        Try
            Assert.True(Codigo(Ventana, Cod))
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, Nombre).Text = "MAESTRO " & Opcion
            Assert.True(Ventana.Save(), Opcion & " no guardó")
            Ventana.ClearForm()
            Assert.Equal("", Campo(Of Control)(Ventana, Nombre).Text)

            Assert.True(Codigo(Ventana, Id))
            Assert.Equal("MAESTRO " & Opcion, Campo(Of Control)(Ventana, Nombre).Text)
            Assert.True(Borra(Ventana))
            Ventana.DB.Read(Id)
            Assert.False(Ventana.DB.Found())
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>The control validated as when the user leaves it (its Validating and Validated handlers run).</summary>
    Private Shared Sub Deja(Ctrl As Control)
        Dim Metodo = Ctrl.GetType.GetMethod("OnValidating", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim Args As New System.ComponentModel.CancelEventArgs
        Metodo.Invoke(Ctrl, {Args})
        If Not Args.Cancel Then Ctrl.GetType.GetMethod("OnValidated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ctrl, {EventArgs.Empty})
    End Sub

    Private Shared Function Aviso(Ventana As BaseWindow, Ctrl As Control) As String
        Return Ventana.WarningProvider.GetError(Ctrl)
    End Function

    ''' <summary>
    ''' A customer: the fiscal name made from name and surnames, the DNI given its letter, kept and read back; a second
    ''' customer with the same NIF is warned of the duplicate; one without a name is not saved.
    ''' </summary>
    <Fact>
    Public Sub UnClienteGuardaSuNombreFiscalYSuNifYAvisaDelNifDuplicado()
        Dim Ventana = Abre("MnuClientes")
        Try
            Assert.True(Codigo(Ventana, "MC1"))
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, "TxtNombre").Text = "JUAN"
            Campo(Of Control)(Ventana, "TxtApellido1").Text = "PEREZ"
            Campo(Of Control)(Ventana, "TxtApellido2").Text = "GOMEZ"
            Assert.Equal("JUAN PEREZ GOMEZ", Campo(Of Control)(Ventana, "TxtFiscal").Text)
            Dim Nif = Campo(Of Control)(Ventana, "TxtNIF")
            Nif.Text = "12345678"
            Deja(Nif)
            Assert.Equal("12345678Z", Nif.Text)
            Assert.True(Ventana.Save(), "El cliente no se guardó")
            Ventana.ClearForm()

            Assert.True(Codigo(Ventana, Id))
            Assert.Equal("JUAN PEREZ GOMEZ", Campo(Of Control)(Ventana, "TxtFiscal").Text)
            Assert.Equal("12345678Z", Nif.Text)
            Ventana.ClearForm()

            ' Another customer with that NIF: warned, not refused.
            Assert.True(Codigo(Ventana, "MC2"))
            Nif.Text = "12345678Z"
            Deja(Nif)
            Assert.Equal("El NIF/DNI que ha proporcionado se encuentra duplicado.", Aviso(Ventana, Nif))
            ' Without a name it is not saved, and the name box tells why.
            Assert.False(Ventana.Save())
            Assert.NotEqual("", Ventana.ErrorProvider.GetError(Campo(Of Control)(Ventana, "TxtNombre")))
            Ventana.DB.Read("0000MC2")
            Assert.False(Ventana.DB.Found())
            ' Leaving it asks whether to keep the changes; No drops them.
            Dim Vistos = Respondiendo(DialogResult.No, Sub() Ventana.ClearForm())
            Assert.Contains(Vistos, Function(V) V.Contains("¿Desea guardar los cambios antes de continuar?"))
            Assert.False(Ventana.Modified)

            Assert.True(Codigo(Ventana, Id))
            Assert.True(Borra(Ventana))
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

End Class
