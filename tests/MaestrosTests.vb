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
        ' The culture the main window was opened in (xunit may run this test on another thread).
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Return CType(Programa.AbreVentana(Opcion), BaseWindow)
    End Function

    ''' <summary>A row of a master table, made through its data class unless this run's company has it.</summary>
    Private Shared Sub Nuevo(Tabla As Pribeza.Data.DataTable, Id As String, Nombre As String)
        Using Tabla
            Tabla.Read(Id)
            If Tabla.Found Then Return
            Tabla.Item("Nombre") = Nombre
            Assert.True(Tabla.Update(), Tabla.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>Closes the window, dropping what a failed step left unsaved.</summary>
    Private Shared Sub Cierra(Ventana As BaseWindow)
        Respondiendo(DialogResult.No, Sub() Programa.Cierra(Ventana))
    End Sub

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
    <InlineData("MnuPaises", "TxtNombre", "M1")>
    <InlineData("MnuAlmacenes", "TxtNombre", "M1")>
    <InlineData("MnuTarifas", "TxtNombre", "M1")>
    <InlineData("MnuAtributos", "TxtNombre", "M1")>
    <InlineData("MnuLineasNegocio", "TxtNombre", "M1")>
    <InlineData("MnuAranceles", "TxtNombre", "M1")>
    <InlineData("MnuTiposArticulo", "TxtDescripcion", "M1")>
    <InlineData("MnuModelosArt", "TxtDescripcion", "M1")>
    <InlineData("MnuCanalEntradaCRM", "txtNombre", "M1")>
    <InlineData("MnuMotivoSalidaCRM", "txtNombre", "M1")>
    <InlineData("MnuTipoActividadCrm", "txtNombre", "M1")>
    <InlineData("MnuUndNegocioCRM", "txtNombre", "M1")>
    <InlineData("MnuResultadosCRM", "txtNombre", "M1")>
    <InlineData("MnuCategoriasCRM", "txtNombre", "M1")>
    <InlineData("MnuCompañiasCredito", "TxtNombre", "M1")>
    <InlineData("AutomatedMenuItem4", "TxtDescripcion", "M1")>
    <InlineData("AutomatedMenuItem3", "TxtDescripcion", "M1")>
    <InlineData("MnuOperarios", "TxtNombre", "M1")>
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
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>The country search (its window's search) with SI in its EU filter lists the EU members only.</summary>
    <Fact>
    Public Sub LaBusquedaDePaisesDeLaUnionEuropeaListaSusMiembros()
        Dim Ventana = Abre("MnuPaises")
        Dim Hallados As New List(Of String)
        Try
            ConMensajes(Sub() Ventana.Search(), Responde:=
                Function(Dlg)
                    If Dlg.GetType.Name <> "SearchWindow" Then Return False
                    Dim Ue = Ctl(Of Pribeza.WinForms.DGV)(Dlg, "GrFiltros").Rows.Cast(Of Pribeza.WinForms.DGVRow).First(Function(R) CStr(R.Cells(0).Value) = "Union europea").Cells(2)
                    Ue.Value = CType(Ue, Pribeza.WinForms.DGVComboBoxCell).Items(1)
                    Pulsa(Dlg, "CmdBuscar")
                    Hallados.AddRange(Ctl(Of ListView)(Dlg, "Lista").Items.Cast(Of ListViewItem).Select(Function(I) I.Text.Trim))
                    Return False
                End Function)
            Assert.Contains("BE", Hallados)
            Assert.Contains("ES", Hallados)
            Assert.DoesNotContain("CH", Hallados)
            Assert.DoesNotContain("US", Hallados)
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>A town keeps the country chosen in its list (the code of Main.Paises) and shows it read back.</summary>
    <Fact>
    Public Sub UnaPoblacionGuardaElCodigoDeSuPais()
        Dim Ventana As BaseWindow = Nothing
        Dim Vistos = Respondiendo(DialogResult.OK, Sub() Ventana = Abre("MnuPoblaciones"))
        Assert.True(Vistos.Count = 0, String.Join(" | ", Vistos))
        Try
            Assert.True(Codigo(Ventana, "M1"), "M1")
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, "TxtPoblacion").Text = "POBLACION M"
            Campo(Of Control)(Ventana, "TxtCP").Text = "M0001"
            Dim Pais = Campo(Of ComboBox)(Ventana, "CmbPais")
            Pais.SelectedItem = Pais.Items.Cast(Of Pribeza.WinForms.ExtendedComboItem).First(Function(I) I.Codigo.Trim = "BE")
            Dim Guardado As Boolean
            Vistos = Respondiendo(DialogResult.OK, Sub() Guardado = Ventana.Save())
            Assert.True(Guardado, String.Join(" | ", Vistos))
            Ventana.DB.Read(Id)
            Assert.Equal("BE", CStr(Ventana.DB.Item("Pais")).Trim)
            Ventana.ClearForm()
            Assert.True(Codigo(Ventana, Id))
            Assert.Equal("Bélgica", Pais.Text)
            ' Found again through the window's search by its country.
            Ventana.ClearForm()
            Dim Busca = ConMensajes(Sub() Ventana.Search(), Responde:=
                Function(Dlg)
                    If Dlg.GetType.Name <> "SearchWindow" Then Return False
                    ' The search window is kept between searches of the table: an earlier search's values are cleared.
                    Dim Filtros = Ctl(Of Pribeza.WinForms.DGV)(Dlg, "GrFiltros").Rows.Cast(Of Pribeza.WinForms.DGVRow).ToList
                    Filtros.ForEach(Sub(R) R.Cells(2).Value = Nothing)
                    Filtros.First(Function(R) CStr(R.Cells(0).Value) = "País").Cells(2).Value = "BE"
                    Pulsa(Dlg, "CmdBuscar")
                    Dim Fila = Ctl(Of ListView)(Dlg, "Lista").Items.Cast(Of ListViewItem).FirstOrDefault(Function(I) I.Text.Trim = Id.Trim)
                    If Fila Is Nothing Then Return False
                    Fila.Selected = True
                    Pulsa(Dlg, "CmdOk")
                    Return True
                End Function)
            Assert.Equal({"SearchWindow"}, Busca.ToArray)
            Assert.Equal(Id.Trim, Ventana.IDTextBox.Text.Trim)
            Assert.True(Borra(Ventana))
        Finally
            Cierra(Ventana)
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
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' A supplier (the creditor's form with its purchases): kept with its NIF letter, read back; another supplier with
    ''' that NIF is warned; deleted.
    ''' </summary>
    <Fact>
    Public Sub UnProveedorGuardaSuNifYAvisaDelDuplicado()
        Dim Ventana = Abre("MnuProveedores")
        Try
            Assert.True(Codigo(Ventana, "MP1"))
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, "TxtNombre").Text = "SUMINISTROS"
            Dim Nif = Campo(Of Control)(Ventana, "TxtNIF")
            Nif.Text = "11111111"
            Deja(Nif)
            Assert.Equal("11111111H", Nif.Text)
            Assert.True(Ventana.Save(), "El proveedor no se guardó")
            Ventana.ClearForm()

            Assert.True(Codigo(Ventana, Id))
            Assert.Equal("SUMINISTROS", Campo(Of Control)(Ventana, "TxtNombre").Text)
            Assert.Equal("11111111H", Nif.Text)
            Ventana.ClearForm()

            Assert.True(Codigo(Ventana, "MP2"))
            Nif.Text = "11111111H"
            Deja(Nif)
            Assert.Equal("El NIF/DNI que ha proporcionado se encuentra duplicado.", Aviso(Ventana, Nif))
            Respondiendo(DialogResult.No, Sub() Ventana.ClearForm())

            Assert.True(Codigo(Ventana, Id))
            Assert.True(Borra(Ventana))
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' An article of an existing family (its name shown beside the code) is kept and read back; a family code that
    ''' does not exist is refused with the form's message; an article without a name is not saved.
    ''' </summary>
    <Fact>
    Public Sub UnArticuloGuardaSuFamiliaYRechazaUnaFamiliaQueNoExiste()
        Programa.VentanaPrincipal()
        ' What an article refers to: a family, a VAT type and a unit of measure of the company.
        Nuevo(New FENLEREN.Data.Maestros.Articulos.Familias, "MAF", "FAMILIA DE PRUEBA")
        Nuevo(New FENLEREN.Data.Maestros.Tesoreria.Impuestos, "M1", "IVA DE PRUEBA")
        Nuevo(New FENLEREN.Data.Maestros.Articulos.UnidMedidas, "M1", "UNIDAD DE PRUEBA")
        Dim Ventana = Abre("MnuArticulos")
        Try
            Assert.True(Codigo(Ventana, "MAR01"))
            Dim Id = Ventana.IDTextBox.Text
            Dim Familia = Campo(Of Control)(Ventana, "TxtFamilia")
            ' The box takes no code that its table lacks.
            Familia.Text = "MZZ"
            Assert.Equal("", Familia.Text)
            Assert.Equal("El Código de Familia que ha indicado no existe en la base de datos.", Ventana.ErrorProvider.GetError(Familia))
            Familia.Text = "MAF"
            Deja(Familia)
            Assert.Equal("", Ventana.ErrorProvider.GetError(Familia))
            Assert.Equal("FAMILIA DE PRUEBA", Campo(Of Control)(Ventana, "TxtNombreFamilia").Text)
            ' Without a name, VAT type or unit it is not saved, and the boxes tell why.
            Assert.False(Ventana.Save())
            Dim Iva = Campo(Of Pribeza.WinForms.ComboBox)(Ventana, "CmbIVA")
            Assert.Equal("Debe indicar un Tipo de IVA.", Ventana.ErrorProvider.GetError(Iva))
            Campo(Of Control)(Ventana, "TxtNombre").Text = "TORNILLO"
            Iva.IdValue = "M1"
            Campo(Of Pribeza.WinForms.ComboBox)(Ventana, "CmbUdMedida").IdValue = "M1"
            Assert.True(Ventana.Save(), "El artículo no se guardó")
            Ventana.ClearForm()

            Assert.True(Codigo(Ventana, Id))
            Assert.Equal("TORNILLO", Campo(Of Control)(Ventana, "TxtNombre").Text)
            Assert.Equal("000MAF", Familia.Text)
            Assert.True(Borra(Ventana))
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>Runs the action; the modal dialog it opens is filled by Rellena (which then accepts or closes it).</summary>
    Private Shared Sub ConDialogo(Rellena As Action(Of Form), Accion As Action)
        Dim Reloj As New Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   Dim Dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.Modal)
                                   If Dlg Is Nothing Then Return
                                   Reloj.Stop()
                                   Rellena(Dlg)
                               End Sub
        Reloj.Start()
        Try
            Accion()
        Finally
            Reloj.Stop()
            Reloj.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' An employee's absences: one added through the absence dialog is listed under its year with the
    ''' days it counts, the selection enables edit and delete, and deleting it (confirmed) takes it off the table.
    ''' </summary>
    <Fact>
    Public Sub LasAusenciasDeUnEmpleadoSeAnadenSeCuentanPorAnoYSeBorran()
        Dim Ventana = Abre("MnuEmpleados")
        Try
            Assert.True(Codigo(Ventana, "ME1"))
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, "TxtNombre").Text = "ANA"
            Campo(Of Control)(Ventana, "TxtDNI").Text = "22222222"
            Assert.True(Ventana.Save(), "El empleado no se guardó")

            ' The absences tab, as the user opens it.
            Dim Pestaña = Campo(Of TabPage)(Ventana, "TbpAusencias")
            CType(Pestaña.Parent, TabControl).SelectedTab = Pestaña
            Application.DoEvents()
            Dim Barra = Campo(Of ToolStrip)(Ventana, "ToolStripAusencias")
            ConDialogo(Sub(Dlg)
                           Campo(Of Pribeza.WinForms.DatePicker)(Dlg, "TxtDesdeFecha").DateValue = New Date(2026, 3, 2)
                           Campo(Of Pribeza.WinForms.DatePicker)(Dlg, "TxtHastaFecha").DateValue = New Date(2026, 3, 6)
                           Campo(Of Control)(Dlg, "TxtNotas").Text = "GRIPE"
                           Campo(Of Button)(Dlg, "CmdAceptar").PerformClick()
                       End Sub, Sub() Barra.Items("TsAddAusencia").PerformClick())

            Dim Lista = Campo(Of ListView)(Ventana, "LstAusencias")
            Assert.Equal(1, Lista.Items.Count)
            Assert.Equal({"Desde Fecha", "Hasta Fecha"}, {Lista.Columns(0).Text, Lista.Columns(1).Text})
            Assert.Equal("2026: 5 días", Lista.Items(0).Group.Header)
            Assert.Equal("GRIPE", Lista.Items(0).SubItems(3).Text)
            Assert.False(Barra.Items("TsRemoveAusencia").Enabled)
            Lista.Items(0).Selected = True
            Application.DoEvents()
            Assert.True(Barra.Items("TsEditAusencia").Enabled)
            Assert.True(Barra.Items("TsRemoveAusencia").Enabled)

            Dim Vistos = Respondiendo(DialogResult.Yes, Sub() Barra.Items("TsRemoveAusencia").PerformClick())
            Assert.Contains(Vistos, Function(V) V.Contains("Se va a eliminar la ausencia seleccionada"))
            Assert.Equal(0, Lista.Items.Count)
            Using Ausencias As New FENLEREN.Data.Maestros.RRHH.Empleados_Ausencias With {.Empleado = Id}
                Assert.Equal(0, CInt(Ausencias.ICONN.ExecuteScalar("SELECT COUNT(*) FROM " & FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema & ".Empleados_Ausencias WHERE Empleado=@E", {New SqlClient.SqlParameter("@E", Id)})))
            End Using
            Assert.True(Borra(Ventana))
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' A customer's contacts grid: an e-mail that is not one is kept from the cell with the form's message; a good
    ''' one is taken, and the contact is saved with the customer and read back with it.
    ''' </summary>
    <Fact>
    Public Sub LosContactosDeUnClienteRechazanUnCorreoMalFormadoYSeGuardanConEl()
        Dim Ventana = Abre("MnuClientes")
        Try
            Assert.True(Codigo(Ventana, "MC3"))
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, "TxtNombre").Text = "LUIS"
            Dim G = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DGVContactos")
            Dim Pagina As Control = G
            While Not TypeOf Pagina Is TabPage
                Pagina = Pagina.Parent
            End While
            CType(Pagina.Parent, TabControl).SelectedTab = CType(Pagina, TabPage)
            Application.DoEvents()

            Dim Editar = Function(Col As Integer, Valor As Object) As Boolean
                             G.CurrentCell = G.Rows(0).Cells(Col)
                             G.BeginEdit()
                             G.EditorValue = Valor
                             Return Ventana.ValidateChildren()
                         End Function
            Assert.True(Editar(0, "PEPE"))
            Assert.False(Editar(4, "pepe@"))
            Assert.Equal("El Formato del Correo electrónico no parece correcto. Revíselo antes de continuar.", G.Rows(0).Cells(4).ErrorText)
            Assert.True(Editar(4, "pepe@ejemplo.es"))
            Assert.True(Ventana.Save(), "El cliente no se guardó")

            Dim Contactos = Function() CInt(Ventana.DB.ICONN.ExecuteScalar("SELECT COUNT(*) FROM " & FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema & ".Contactos WHERE Cliente=@C AND Email='pepe@ejemplo.es'", {New SqlClient.SqlParameter("@C", Id)}))
            Assert.Equal(1, Contactos())
            Ventana.ClearForm()
            Assert.True(Codigo(Ventana, Id))
            Assert.Equal("PEPE", G.Rows(0).Cells(0).Value)
            Assert.True(Borra(Ventana))
            ' The stand-in's company schema has no foreign key from Contactos to Clientes, so the contact is left
            ' behind: it is taken away here for the next run.
            Ventana.DB.ICONN.ExecuteNonQuery("DELETE FROM " & FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema & ".Contactos WHERE Cliente=@C", {New SqlClient.SqlParameter("@C", Id)})
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' A prospect (CRM > Clientes, FrmClientesPot) saved with a contact whose medium and result have four-character
    ''' codes, as their masters give them: read back, the contact shows that medium and that result.
    ''' </summary>
    <Fact>
    Public Sub UnContactoDeUnClientePotencialGuardaSuMedioYSuResultado()
        Programa.VentanaPrincipal()
        Nuevo(New FENLEREN.Data.Maestros.CRM.CrmContactos, "MK01", "MEDIO M")
        Nuevo(New FENLEREN.Data.Maestros.CRM.CrmResultados, "MR01", "RESULTADO M")
        Dim Ventana = Abre("MnuClientesCrm")
        Try
            Assert.True(Codigo(Ventana, "MCP1"))
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, "TxtNombre").Text = "PEDRO"
            Dim G = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DgvContactos")
            Celda(G, 0, "ClFecha", Today)
            Celda(G, 0, "ClContacto", "MEDIO M")
            Celda(G, 0, "ClResultado", "RESULTADO M")
            Dim Vistos As New List(Of String), Ok As Boolean
            ConMensajes(Sub() Ok = Ventana.Save(), Vistos)
            Assert.True(Ok, String.Join(" | ", Vistos))
            Ventana.ClearForm()
            Assert.True(Codigo(Ventana, Id))
            Assert.Equal({"MEDIO M", "RESULTADO M"}, {"ClContacto", "ClResultado"}.Select(Function(C) G.Rows(0).Cells(Col(G, C)).Value?.ToString))
            Assert.True(Borra(Ventana))
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' An article with a price in its tariffs grid and a bar code is saved with the form's "Cambios
    ''' guardados", and its lines are stored as the article's own (Variante NULL, as the form reads them back).
    ''' </summary>
    <Fact>
    Public Sub UnArticuloConPrecioYCodigoDeBarrasSeGuardaSinVariante()
        Dim Ventana = Abre("MnuArticulos")
        Try
            Assert.True(Codigo(Ventana, "MAR02"))
            Campo(Of Control)(Ventana, "TxtNombre").Text = "TUERCA"
            Campo(Of Pribeza.WinForms.ComboBox)(Ventana, "CmbIVA").IdValue = "01"
            Campo(Of Pribeza.WinForms.ComboBox)(Ventana, "CmbUdMedida").IdValue = "01"
            Dim T = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DGVTarifas"), B = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DgvCodBarras")
            Celda(T, 0, "CLTarifa", "01")
            Celda(T, 0, "ClTarifaPrecio", 12.5D)
            Celda(B, 0, "ClCodBarras", "8412345678905")
            ' A supplier's reference, shown again with the supplier's name (the grid joins Proveedores by its key).
            Sql("IF NOT EXISTS (SELECT 1 FROM {E}.Proveedores WHERE ID = @p0) INSERT INTO {E}.Proveedores (ID, EsAcreedor, Nombre, NombreFiscal, NIF, FPago) VALUES (@p0, 0, N'PROVEEDOR M', N'PROVEEDOR M SL', N'B99000033', N'001')", "M33P01")
            Dim P = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DgvProvArt")
            Celda(P, 0, "ClProvProveedor", "M33P01")
            Celda(P, 0, "ClProvReferencia", "REF-M33")
            Dim Vistos = ConMensajes(Sub() Pulsa(Ventana, "CmdSave"))
            Assert.Equal({"Cambios guardados: Los cambios se han guardado con éxito."}, Vistos)
            For Each Tabla In {"TarifasArt WHERE PVP = 12.5", "CodBarras WHERE CodBarras = '8412345678905'"}
                Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}." & Tabla & " AND Articulo = @p0 AND Variante IS NULL", Ventana.IDTextBox.Text)))
            Next
            Cierra(Ventana)
            Ventana = Abre("MnuArticulos")
            Assert.True(Codigo(Ventana, "MAR02"))
            P = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DgvProvArt")
            Assert.Equal({"M33P01", "PROVEEDOR M SL", "REF-M33"}, {"ClProvProveedor", "ClProvNombreFiscal", "ClProvReferencia"}.Select(Function(C) CStr(P.Rows(0).Cells(Col(P, C)).Value).Trim))
            Assert.True(Borra(Ventana))
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' In a company that manages variants, a variant's tariff line made in the variants dialog
    ''' (TsAddVariante) is not shown in the article's tariffs grid; the article's own price changed there saves with
    ''' "Cambios guardados", and the variant's line is left as it was.
    ''' </summary>
    <Fact>
    Public Sub LaTarifaDeUnaVarianteNoSeMezclaConLasDelArticulo()
        Programa.VentanaPrincipal()
        Dim Empresa = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa
        Empresa.GestionaVariantes = True
        Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
        Dim Ventana = Abre("MnuArticulos")
        Try
            Assert.True(Codigo(Ventana, "MAR06"))
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, "TxtNombre").Text = "BISAGRA"
            Campo(Of Pribeza.WinForms.ComboBox)(Ventana, "CmbIVA").IdValue = "01"
            Campo(Of Pribeza.WinForms.ComboBox)(Ventana, "CmbUdMedida").IdValue = "01"
            Dim T = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DGVTarifas")
            Celda(T, 0, "CLTarifa", "01")
            Celda(T, 0, "ClTarifaPrecio", 10D)
            Assert.True(Ventana.Save(), "El artículo no se guardó")
            Dim Antes = Application.OpenForms.Cast(Of Form).ToList
            Pulsa(Ventana, "TsAddVariante")
            Dim Dlg = CType(Application.OpenForms.Cast(Of Form).Except(Antes).Single, BaseWindow)
            Campo(Of Control)(Dlg, "TxtVariante").Text = "ROJO"
            Dim V = Campo(Of Pribeza.WinForms.DGV)(Dlg, "DgvTarifas")
            Celda(V, 0, "ClTarifa", "01")
            Celda(V, 0, "ClPrecio", 20D)
            ConMensajes(Sub() Assert.True(Dlg.Save(), Dlg.DB.ICONN.LastErrorMsg?.Message))
            Programa.Cierra(Dlg)

            Ventana.ClearForm()
            Assert.True(Codigo(Ventana, Id))
            Assert.Equal({10D}, T.Rows.Cast(Of Pribeza.WinForms.DGVRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CDec(R.Cells(Col(T, "ClTarifaPrecio")).DataValue)))
            Celda(T, 0, "ClTarifaPrecio", 11D)
            Assert.Equal({"Cambios guardados: Los cambios se han guardado con éxito."}, ConMensajes(Sub() Pulsa(Ventana, "CmdSave")))
            Assert.Equal(11D, CDec(Sql("SELECT PVP FROM {E}.TarifasArt WHERE Articulo = @p0 AND Variante IS NULL", Id)))
            Assert.Equal(20D, CDec(Sql("SELECT PVP FROM {E}.TarifasArt WHERE Articulo = @p0 AND Variante IS NOT NULL", Id)))
            ' The variant, opened again from its tab's list (TsEditVariante), shows its own line.
            Dim Pestaña = Campo(Of TabPage)(Ventana, "TbConfAdicional")
            CType(Pestaña.Parent, TabControl).SelectedTab = Pestaña
            Campo(Of ListView)(Ventana, "LstVariantes").Items(0).Selected = True
            Antes = Application.OpenForms.Cast(Of Form).ToList
            Pulsa(Ventana, "TsEditVariante")
            Dlg = CType(Application.OpenForms.Cast(Of Form).Except(Antes).Single, BaseWindow)
            V = Campo(Of Pribeza.WinForms.DGV)(Dlg, "DgvTarifas")
            Assert.Equal(20D, CDec(V.Rows(0).Cells(Col(V, "ClPrecio")).DataValue))
            Programa.Cierra(Dlg)
        Finally
            Empresa.GestionaVariantes = False
            Empresa.Update()
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' A customer's branches, each added from the Delegaciones toolbar (TsAddObra) in the branch window with
    ''' its name, address and postal code, are stored under the customer and listed in LstObras. A branch's own contact
    ''' is not shown among the customer's; the customer's own contact changed there is saved, and the branch keeps and
    ''' shows its contact.
    ''' </summary>
    <Fact>
    Public Sub UnClienteAnadeYListaDosDelegaciones()
        Dim Ventana = Abre("MnuClientes")
        Try
            Assert.True(Codigo(Ventana, "MC4"))
            Dim Id = Ventana.IDTextBox.Text
            Dim Efectos = "4310" & "4".PadLeft(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 4, "0"c)
            Nuevo(New FENLEREN.Data.Maestros.Contabilidad.PGC, Efectos, "EFECTOS M")
            Campo(Of Control)(Ventana, "TxtNombre").Text = "ROSA"
            Dim C = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DGVContactos")
            Celda(C, 0, "CLContactosNombre", "ANA")
            Assert.True(Ventana.Save(), "El cliente no se guardó")
            Dim Nombres = Function(G As Pribeza.WinForms.DGV) G.Rows.Cast(Of Pribeza.WinForms.DGVRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells(Col(G, "CLContactosNombre")).DataValue).Trim).ToArray
            For Each Nombre In {"NORTE", "SUR"}
                Dim Antes = Application.OpenForms.Cast(Of Form).ToList
                Dim Vistos = ConMensajes(Sub() Pulsa(Ventana, "TsAddObra"))
                Dim Dlg = CType(Application.OpenForms.Cast(Of Form).Except(Antes).Single, BaseWindow)
                Assert.Equal(Id, Campo(Of Control)(Dlg, "TxtCliente").Text)
                Campo(Of Control)(Dlg, "TxtNombre").Text = Nombre
                Campo(Of Control)(Dlg, "TxtDomicilio").Text = "CALLE " & Nombre
                Campo(Of Control)(Dlg, "TxtCP").Text = "28001"
                If Nombre = "NORTE" Then Celda(Campo(Of Pribeza.WinForms.DGV)(Dlg, "DGVContactos"), 0, "CLContactosNombre", "LUIS")
                If Nombre = "NORTE" Then Campo(Of Control)(Dlg, "TxtCuentaEfectos").Text = Efectos
                If Nombre = "NORTE" Then Campo(Of Control)(Dlg, "TxtComentarioEfectos").Text = "EFECTOS NORTE"
                ConMensajes(Sub() Assert.True(Dlg.Save(), Dlg.DB.ICONN.LastErrorMsg?.Message), Vistos)
                Assert.Empty(Vistos)
                Programa.Cierra(Dlg)
            Next
            Assert.Equal({"NORTE", "SUR"}, Campo(Of ListView)(Ventana, "LstObras").Items.Cast(Of ListViewItem).Select(Function(I) I.SubItems(1).Text).OrderBy(Function(N) N))
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.Delegaciones WHERE Cliente = @p0 AND CP = '28001'", Id)))
            ' The effects account and its comment each keep their own column.
            Assert.Equal({Efectos, "EFECTOS NORTE"}, {"CuentaEfectos", "ComentCtaEfectos"}.Select(Function(Columna) Convert.ToString(Sql("SELECT " & Columna & " FROM {E}.Delegaciones WHERE Cliente = @p0 AND Nombre = 'NORTE'", Id)).Trim).ToArray)
            Ventana.ClearForm()
            Assert.True(Codigo(Ventana, Id))
            Assert.Equal({"ANA"}, Nombres(C))
            Celda(C, 0, "CLContactosNombre", "ANA MARIA")
            Assert.Equal({"Cambios guardados: Los cambios se han guardado con éxito."}, ConMensajes(Sub() Pulsa(Ventana, "CmdSave")))
            Assert.Equal({"ANA MARIA", "LUIS"}, {"IS NULL", "IS NOT NULL"}.Select(Function(D) CStr(Sql("SELECT Nombre FROM {E}.Contactos WHERE Cliente = @p0 AND Delegacion " & D, Id)).Trim))
            Campo(Of ListView)(Ventana, "LstObras").Items.Cast(Of ListViewItem).First(Function(I) I.SubItems(1).Text = "NORTE").Selected = True
            Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
            Pulsa(Ventana, "TsEditObra")
            Dim Norte = CType(Application.OpenForms.Cast(Of Form).Except(Abiertas).Single, BaseWindow)
            Assert.Equal({"LUIS"}, Nombres(Campo(Of Pribeza.WinForms.DGV)(Norte, "DGVContactos")))
            Programa.Cierra(Norte)
            Assert.True(Borra(Ventana))
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' A contract type made in Recursos Humanos > Tipos de contrato is listed in an employee's contracts grid;
    ''' the employee saved with a type B driving licence (stored as its position in the list) and such a contract shows
    ''' both when read back.
    ''' </summary>
    <Fact>
    Public Sub UnEmpleadoGuardaSuCarnetYUnContratoDeUnTipoCreado()
        Dim Tipos = Abre("AutomatedMenuItem5")
        Try
            Assert.True(Codigo(Tipos, "M2"))
            Campo(Of Control)(Tipos, "TxtDescripcion").Text = "OBRA Y SERVICIO"
            Assert.True(Tipos.Save(), "El tipo de contrato no se guardó")
        Finally
            Cierra(Tipos)
        End Try
        Dim Ventana = Abre("MnuEmpleados")
        Try
            Assert.True(Codigo(Ventana, "ME2"))
            Dim Id = Ventana.IDTextBox.Text
            Campo(Of Control)(Ventana, "TxtNombre").Text = "EVA"
            Campo(Of Control)(Ventana, "TxtDNI").Text = "33333333"
            Dim Carnets = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DgvCarnets"), Contratos = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DgvContratos")
            Celda(Carnets, 0, "ClTipoCarnet", "B")
            ' The row asks for both cells: the first one typed is left with the other still blank.
            Celda(Contratos, 0, "ClContratoAlta", New Date(2026, 1, 15), False)
            Celda(Contratos, 0, "ClTipoContrato", "OBRA Y SERVICIO")
            Dim Vistos As New List(Of String), Ok As Boolean
            ConMensajes(Sub() Ok = Ventana.Save(), Vistos)
            Assert.True(Ok, String.Join(" | ", Vistos))
            Assert.Equal(4, CInt(Sql("SELECT Tipo FROM {E}.Empleados_Carnet WHERE Empleado = @p0", Id)))
            Ventana.ClearForm()
            Assert.True(Codigo(Ventana, Id))
            Assert.Equal("B", CStr(Carnets.Rows(0).Cells(0).Value))
            Assert.Equal("OBRA Y SERVICIO", Contratos.Rows(0).Cells(0).Value?.ToString)
            Assert.True(Borra(Ventana))
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' A PNG loaded into Editar imágenes de Artículo (TsReplaceImage, through Mono's file dialog) with the
    ''' format list as it opens is shown, stored for the article and shown again when its code is typed back; a
    ''' format chosen with no picture waits for one.
    ''' </summary>
    <Fact>
    Public Sub LaImagenDeUnArticuloSeCargaSeGuardaYSeVuelveAVer()
        Programa.VentanaPrincipal()
        Articulo("MAR03", "ARANDELA")
        Dim Ruta = IO.Path.Combine(IO.Path.GetTempPath, "M" & Guid.NewGuid.ToString("N") & ".png")
        Using Bmp As New Drawing.Bitmap(8, 6)
            Bmp.Save(Ruta, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim Fichero = Function(Dlg As Form) As Boolean
                          Const Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                          Dim Dueño = Dlg.GetType.GetField("owner", Privado)?.GetValue(Dlg)
                          DirectCast(GetType(FileDialog).GetField("fileNameComboBox", Privado).GetValue(Dueño), ComboBox).Text = Ruta
                          DirectCast(GetType(FileDialog).GetField("openSaveButton", Privado).GetValue(Dueño), Button).PerformClick()
                          Return True
                      End Function
        Dim Ventana = Abre("MnuImagenesArticulos")
        Try
            Assert.True(Codigo(Ventana, ""))
            Escribe(Ventana, "TxtArticulo", "MAR03")
            Dim Vistos = ConMensajes(Sub() Pulsa(Ventana, "TsReplaceImage"), Responde:=Fichero)
            Dim Imagen = Campo(Of PictureBox)(Ventana, "PictureBox")
            ' The file dialog and no message.
            Assert.Equal({"DialogForm"}, Vistos)
            Assert.NotNull(Imagen.Image)
            ConMensajes(Sub() Assert.True(Ventana.Save(), Ventana.DB.ICONN.LastErrorMsg?.Message), Vistos)
            Dim Id = Ventana.IDTextBox.Text
            Assert.True(CInt(Sql("SELECT DATALENGTH(Imagen) FROM {E}.Imagenes WHERE ID = @p0 AND Articulo = 'MAR03'", Id)) > 0)
            Ventana.ClearForm()
            Assert.Null(Imagen.Image)
            Assert.True(Codigo(Ventana, Id))
            Assert.Equal(New Drawing.Size(8, 6), Imagen.Image.Size)
            Assert.True(Borra(Ventana))
            ' A format chosen with no picture loaded waits for one.
            Campo(Of ComboBox)(Ventana, "CmbFormato").SelectedIndex = 1
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar search of Fórmulas de Escandallo lists the formulas of articles without variants.
    ''' </summary>
    <Fact>
    Public Sub LaBusquedaDeFormulasListaLasDeArticulosSinVariantes()
        Programa.VentanaPrincipal()
        For Each N In {"4", "5"}
            Articulo("MAR0" & N, "PERNO " & N)
            Using F As New FENLEREN.Data.Maestros.Produccion.FormulasEscandallo
                F.Read("MF000" & N)
                F.ID = "MF000" & N
                F.Item("Articulo") = "MAR0" & N
                F.Item("UndMedida") = "01"
                F.Item("Nombre") = "FORMULA M" & N
                Assert.True(F.Update(), F.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        Dim Ventana = Abre("MnuFormulasEscandallo")
        Try
            Dim Textos As New List(Of String)
            ConMensajes(Sub() Pulsa(Ventana, "CmdSearch"), Responde:=Function(B)
                                                                         Ctl(Of Button)(B, "CmdBuscar").PerformClick()
                                                                         Textos.AddRange(Ctl(Of ListView)(B, "Lista").Items.Cast(Of ListViewItem).SelectMany(Function(I) I.SubItems.Cast(Of ListViewItem.ListViewSubItem)).Select(Function(S) S.Text))
                                                                         Return False
                                                                     End Function)
            Assert.Contains("FORMULA M4", Textos)
            Assert.Contains("FORMULA M5", Textos)
        Finally
            Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>An article of the company (without variants), made through its data class.</summary>
    Private Shared Sub Articulo(Id As String, Nombre As String)
        Using Art As New FENLEREN.Data.Maestros.Articulos.Articulos
            Art.Read(Id)
            Art.ID = Id
            Art.Item("Nombre") = Nombre
            Art.Item("IVA") = "01"
            Art.Item("UndMedida") = "01"
            Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>
    ''' A new bar code of an article whose sales unit is not its base unit takes the sales unit.
    ''' </summary>
    <Fact>
    Public Sub UnCodigoDeBarrasNuevoTomaLaUnidadDeVentaDelArticulo()
        Programa.VentanaPrincipal()
        Nuevo(New FENLEREN.Data.Maestros.Articulos.UnidMedidas, "M5", "CAJA DE PRUEBA")
        Dim Ventana = Abre("MnuArticulos")
        Try
            Assert.True(Codigo(Ventana, "MAR45"))
            Campo(Of Pribeza.WinForms.ComboBox)(Ventana, "CmbUdMedida").IdValue = "01"
            Campo(Of Pribeza.WinForms.ComboBox)(Ventana, "CmbUdMedidaVenta").IdValue = "M5"
            Dim B = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DgvCodBarras")
            Celda(B, 0, "ClCodBarras", "8400000450001")
            Assert.Equal("M5", CStr(B.Rows(0).Cells(Col(B, "ClCodBarrasUdMedida")).DataValue))
        Finally
            Cierra(Ventana)
            ' The unit made here is dropped: other tests' unit searches list it and would pick it.
            Sql("DELETE FROM {E}.UnidMedidas WHERE ID = @p0", "M5")
        End Try
    End Sub

    ''' <summary>
    ''' The task of an opportunity of a customer with no delegation is found by the search of FrmTareas
    ''' (Tareas CRM), its due date cleared in the grid and saved with "Cambios guardados", and it is stored with none.
    ''' </summary>
    <Fact>
    Public Sub UnaTareaDeCrmSeBuscaYSeGuardaSinFechaDeVencimiento()
        BaseDeDatos.EmpresaDePrueba()
        Using C As New FENLEREN.Data.Maestros.Clientes.Clientes, O As New FENLEREN.Data.Maestros.CRM.Oportunidades, T As New FENLEREN.Data.Maestros.CRM.Tareas
            If Not (C.Read("MTC001") AndAlso C.Found) Then
                C.Clear()
                C.ID = "MTC001"
                C.Item("NombreFiscal") = "FERRETERIA TAREAS"
                C.Item("Nombre") = "FERRETERIA TAREAS"
                C.Item("Poblacion") = "MURCIA"
                C.Item("Email") = "mtc001@cliente.test"
                Assert.True(C.Update(), C.ICONN.LastErrorMsg?.Message)
            End If
            If Not (O.Read("MOP00001") AndAlso O.Found) Then
                O.Clear()
                O.ID = "MOP00001"
                O.Item("Descripcion") = "OPORTUNIDAD TAREAS"
                O.Item("TipoCliente") = 0
                O.Item("Cliente") = "MTC001"
                Assert.True(O.Update(), O.ICONN.LastErrorMsg?.Message)
            End If
            Assert.True(T.Read("MT0001"))
            T.Item("CrmOportunidad") = "MOP00001"
            T.Item("Descripcion") = "LLAMAR AL CLIENTE"
            T.Item("FechaCreacion") = New Date(2026, 11, 2)
            T.Item("FechaVencimiento") = New Date(2026, 11, 30)
            Sql("IF NOT EXISTS (SELECT 1 FROM {E}.CrmTipoActividad WHERE ID = @p0) INSERT INTO {E}.CrmTipoActividad (ID, Nombre) VALUES (@p0, N'LLAMADA')", "MTA")
            T.Item("CrmTipoActividad") = "MTA"
            Assert.True(T.Update(), T.ICONN.LastErrorMsg?.Message)
        End Using
        Programa.VentanaPrincipal()
        Dim Ventana = Programa.AbreVentana("MnuTareasCrm")
        Try
            ' The search window of the grid (Pribeza's FindWindow): the customer's range, then Buscar.
            ConMensajes(Sub() Pulsa(Ventana, "CmdBuscarTareas"), Responde:=Function(Dlg)
                                                                            If Dlg.GetType.Name <> "FindWindow" Then Return False
                                                                            For Each Fila As Pribeza.WinForms.DGVRow In Formularios.Campo(Of Pribeza.WinForms.DGV)(Dlg, "GrFiltros").Rows
                                                                                If {"Desde Cliente", "Hasta Cliente"}.Contains(CStr(Fila.Cells(0).Value)) Then Fila.Cells(2).Value = "MTC001"
                                                                            Next
                                                                            Pulsa(Dlg, "CmdBuscar")
                                                                            Return True
                                                                        End Function)
            Dim G = Campo(Of Pribeza.WinForms.DGV)(Ventana, "DGVTareas")
            Dim Tarea = G.Rows.Cast(Of Pribeza.WinForms.DGVRow).FirstOrDefault(Function(R) CStr(R.Cells(Col(G, "ClID")).Value) = "MT0001")
            Assert.True(Tarea IsNot Nothing, "La búsqueda no dio la tarea MT0001")
            Celda(G, Tarea.RowIndex, "ClFVto", Nothing)
            Dim Vistos = ConMensajes(Sub() Pulsa(Ventana, "CmdSaveTareas"))
            Assert.Equal({"Cambios guardados: Cambios guardados correctamente."}, Vistos)
            Assert.True(IsDBNull(Sql("SELECT FechaVencimiento FROM {E}.CrmTareas WHERE ID = @p0", "MT0001")))
        Finally
            Cerrar(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' The seller boxes of the customers' change of seller (DlgCambioVendedorCliente, from FrmClientes): the right click
    ''' of each box's search button opens the sellers' form on the seller typed.
    ''' </summary>
    <Fact>
    Public Sub ElCambioDeVendedorAbreLaFichaDelVendedorDeCadaCasilla()
        Programa.VentanaPrincipal()
        Nuevo(New FENLEREN.Data.Maestros.Otros.Vendedores, "MV1", "VENDEDOR MV1")
        Using Dlg As New FENLEREN.Windows.Maestros.Clientes.Dialogos.DlgCambioVendedorCliente("", "")
            Dlg.Show()
            Application.DoEvents()
            Campo(Of Control)(Dlg, "TxtCodVendedorViejo").Text = "MV1"
            Campo(Of Control)(Dlg, "TxtCodVendedorNuevo").Text = "MV1"
            For Each Boton In {"CmdSearchVendedorViejo", "CmdSearchVendedorNuevo"}
                Dim Antes = Application.OpenForms.Cast(Of Form).ToList
                Dim B = Campo(Of Pribeza.WinForms.SearchButton)(Dlg, Boton)
                B.GetType.GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(B, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
                Application.DoEvents()
                Dim Ficha = Application.OpenForms.OfType(Of Pribeza.WinForms.DataForm).Except(Antes.OfType(Of Pribeza.WinForms.DataForm)).FirstOrDefault
                Try
                    Assert.IsType(Of FENLEREN.Windows.Maestros.Otros.FrmVendedores)(Ficha)
                    Assert.Equal("MV1", Ficha.IDTextBox.Text)
                    Assert.Equal("VENDEDOR MV1", Campo(Of Control)(Ficha, "TxtNombre").Text)
                Finally
                    If Ficha IsNot Nothing Then Cerrar(Ficha)
                End Try
            Next
        End Using
    End Sub

End Class
