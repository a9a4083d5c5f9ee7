Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports FENLEREN.Data
Imports FENLEREN.Windows

''' <summary>
''' The Herramientas menu (users, groups and their permissions, series, templates, queries, mass edit and import of
''' prices, configuration, audit trail, disconnecting users), the Ventanas menu and the start (login, company, main
''' window, idle lock), through the program's own windows, behind the licence, against the SQL Server stand-in.
''' Codes begin with "H".
''' </summary>
Public Class HerramientasTests

#Region " Ayudas "

    ''' <summary>A designer field (Friend) or a member of the window, by name.</summary>
    Private Shared Function Campo(Of T)(Objeto As Object, Nombre As String) As T
        ' Looks for the name level by level, from the window's own type up through each base type,
        ' trying a property before a field at every level; an indexed property is passed over
        ' because it cannot be read without arguments. The value is converted with CType, so
        ' asking for the wrong T throws InvalidCastException instead of returning Nothing.
        Dim Tipo = Objeto.GetType
        ' DeclaredOnly makes each lookup see only the members that level declares. Private
        ' designer fields of a base form are reached through the BaseType loop instead.
        Const Flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        While Tipo IsNot Nothing
            Dim P = Tipo.GetProperty(Nombre, Flags)
            If P IsNot Nothing AndAlso P.GetIndexParameters.Length = 0 Then Return CType(P.GetValue(Objeto), T)
            Dim F = Tipo.GetField(Nombre, Flags)
            If F IsNot Nothing Then Return CType(F.GetValue(Objeto), T)
            Tipo = Tipo.BaseType
        End While
        ' Reached only after the walk has gone past System.Object without a match; the message
        ' names the window's runtime type and not the level where the search stopped.
        Throw New MissingMemberException(Objeto.GetType.Name, Nombre)
    End Function

    Private Shared Sub Escribe(Ventana As Object, Nombre As String, Texto As String)
        ' Works for any control whose value is its Text, such as text boxes and also the profile
        ' combo in H14. It only sets Text and raises no Validating, unlike Codigo, which runs the
        ' box's own Validar.
        Campo(Of Control)(Ventana, Nombre).Text = Texto
    End Sub

    ''' <summary>Types the code in the window's ID box and leaves it, as the user starts a record.</summary>
    Private Shared Sub Codigo(Ventana As Pribeza.WinForms.DataForm, Id As String)
        ' The code goes in first, and Validar is then asked to accept it. The assertion fails the
        ' test when Validar returns False, naming the code that was refused.
        Ventana.IDTextBox.Text = Id
        Assert.True(Ventana.IDTextBox.Validar(), "No se aceptó el código " & Id)
    End Sub

    ''' <summary>Saves the record as the window's Guardar does; a message it shows fails the test.</summary>
    Private Shared Sub Guarda(Ventana As Pribeza.WinForms.DataForm)
        Dim Bien As Boolean
        ' Save runs inside Contestando, so any modal window it raises, such as an error box, is
        ' closed automatically and its title is collected.
        Dim Vistos = Contestando(Sub() Bien = Ventana.Save())
        ' Passes only when Save returned True and no modal window appeared during it. The failure
        ' message joins the collected titles with the connection's last error; the
        ' null-conditional chain gives an empty tail when there is no DB, connection or error.
        Assert.True(Bien And Vistos.Count = 0, String.Join(", ", Vistos) & " " & Ventana.DB?.ICONN?.LastErrorMsg?.Message)
    End Sub

    ''' <summary>Closes the window, answering what it asks.</summary>
    Private Shared Sub Cierra(Ventana As Form)
        ' Closing a window may ask to save or confirm. With no responder, Contestando closes that
        ' prompt, so the close never blocks the test.
        Contestando(Sub() Programa.Cierra(Ventana))
    End Sub

    ''' <summary>
    ''' Runs the action while a timer answers each modal window it opens, as the user would: with Responde when
    ''' given (it closes the window itself), else closing it. Gives the titles of the windows answered.
    ''' </summary>
    Private Shared Function Contestando(Accion As Action, Optional Responde As Action(Of Form) = Nothing) As List(Of String)
        ' Holds one key per modal window already answered: its hash code followed by its title.
        ' Two windows with the same title are still told apart, and a window that stays open over
        ' several ticks is answered only once. A window whose title changes gets a new key and is
        ' answered again.
        Dim Vistos As New List(Of String)
        ' This is a Windows Forms timer, so it ticks on the UI thread and only while messages are
        ' being pumped. During a blocking call that pumping comes from the modal loop of the
        ' dialog the action opened, or from DoEvents.
        Using Reloj As New Timer With {.Interval = 250}
            AddHandler Reloj.Tick, Sub()
                                       ' The open forms are copied first, so the loop never
                                       ' enumerates OpenForms while windows are opening or
                                       ' closing.
                                       For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                           ' Non-modal windows, such as the main window or forms
                                           ' opened with Show, are never touched.
                                           If Not F.Modal OrElse Vistos.Contains(F.GetHashCode & F.Text) Then Continue For
                                           Vistos.Add(F.GetHashCode & F.Text)
                                           ' The answer is posted with BeginInvoke and runs after
                                           ' the tick returns, inside the active modal loop. If a
                                           ' responder opens another modal window (for example, by
                                           ' clicking a button), later ticks answer that window as
                                           ' well. This is why nested dialogs in the tests get
                                           ' answered.
                                           Dim Esta = F : F.BeginInvoke(Sub() If Responde IsNot Nothing Then Responde(Esta) Else Esta.Close())
                                       Next
                                   End Sub
            Reloj.Start()
            ' Runs on the test's thread and returns only when the action does, which means after
            ' every modal window it opened has been answered and closed.
            Accion()
            Reloj.Stop()
        End Using
        ' Removes the hash-code prefix by cutting at the first letter, ¡ or ¿. For example, the
        ' key "-4217Contraseña incorrecta" becomes "Contraseña incorrecta" because the minus sign
        ' and the digits come before the "C". Titles are returned in the order the windows were
        ' first seen.
        Return Vistos.Select(Function(V) V.Substring(V.IndexOfAny("ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz¡¿".ToCharArray))).ToList
    End Function

    ''' <summary>The profile of the test database, as the login dialog holds it.</summary>
    Private Shared Function Perfil() As Common.DbConfig
        ' A new profile is built on every call. It uses SQL authentication with the test user and
        ' an empty database password, and it takes the database name from the connection already
        ' open, so a login made with it reaches the same database the tests are using.
        Return New Common.DbConfig With {.InstanceName = BaseDeDatos.Instancia, .AuthSQL = True, .DbUserName = BaseDeDatos.Usuario, .DbPassword = "",
                                         .DbName = GlobalCompoments.Preferences.CurrentConection.DataBase}
    End Function

    ''' <summary>Back to the Admin user in the test company, as ProgramaTests logs in, for the tests that follow.</summary>
    Private Shared Sub VuelveAdmin(Cfg As Common.DbConfig)
        ' The Admin record is changed before the login. With an empty password, no company choice
        ' at login and the test company stored, the ConnectDb below signs in without opening
        ' DlgSelectEmpresa.
        Using Admin As New MainTables.Usuarios
            Assert.True(Admin.Read("Admin"))
            Admin.PassWord = ""
            Admin.SelectEmpresa = False
            Admin.Empresa = BaseDeDatos.EmpresaDePrueba()
            Assert.True(Admin.Update(), Admin.ICONN.LastErrorMsg?.Message)
        End Using
        ' Called from the Finally of tests that log in as other users, so the tests that follow
        ' find Admin's session again even when an assertion failed.
        Assert.True(Tools.Tools.ConnectDb(Cfg, "Admin", ""))
    End Sub

    ''' <summary>A user made in FrmUsuarios from the Herramientas menu.</summary>
    Private Shared Sub CreaUsuario(Id As String, Clave As String, Optional Grupo As String = Nothing, Optional Bloqueado As Boolean = False)
        ' Opens FrmUsuarios through its menu entry, just as the user would, and casts it to
        ' DataForm so Codigo and Guarda can use its ID box and Save.
        Dim F = CType(Programa.AbreVentana("MnuDefineUsuarios"), Pribeza.WinForms.DataForm)
        Try
            Codigo(F, Id)
            Escribe(F, "TxtNombre", "Usuario " & Id)
            Escribe(F, "TxtPassword", Clave)
            ' The group is typed only when one is given. The locked box is always set, so a user
            ' created again becomes unlocked unless Bloqueado is passed.
            If Grupo IsNot Nothing Then Escribe(F, "TxtGrupo", Grupo)
            Campo(Of CheckBox)(F, "ChkBloqueado").Checked = Bloqueado
            Guarda(F)
        Finally
            ' Runs even when an assertion inside the Try fails, so a failed creation does not
            ' leave the window open for the next test.
            Cierra(F)
        End Try
    End Sub

    ''' <summary>Answers DlgSelectEmpresa with the test company, as the user picks it and accepts.</summary>
    Private Shared Sub EligeEmpresa(F As Form)
        ' Any other modal window seen during the login, such as a message, is just closed.
        If TypeOf F Is CommonDialogs.DlgSelectEmpresa Then
            Dim Lista = Campo(Of ListView)(F, "LstEmpresas")
            ' Single fails the test if the test company is missing from the list or listed more
            ' than once.
            Lista.Items.Cast(Of ListViewItem).Single(Function(I) I.Text = BaseDeDatos.EmpresaDePrueba()).Selected = True
            Campo(Of Button)(F, "OK_Button").PerformClick()
        Else
            F.Close()
        End If
    End Sub

#End Region

#Region " Usuarios, grupos y permisos "

    <Fact>
    Public Sub H01_UnUsuarioCreadoEnFrmUsuariosEntraYEligeSuEmpresa()
        ' The main window is fetched first. It holds the menu that AbreVentana, Opcion and
        ' ItemDeMenu search.
        Programa.VentanaPrincipal()
        Dim Cfg = Perfil()
        ' HU1 is created with an empty password and no group or company, so the login below is
        ' forced through DlgSelectEmpresa.
        CreaUsuario("HU1", "")
        Try
            ' Without a company of his own, the login asks for one (DlgSelectEmpresa) and keeps it.
            Dim Vistos As List(Of String) = Nothing
            Dim Entra As Boolean
            Vistos = Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU1", ""), AddressOf EligeEmpresa)
            Assert.True(Entra, String.Join(", ", Vistos))
            ' The session values come first, then the stored record, which shows the chosen
            ' company was written back to Main.Usuarios and not only kept in memory.
            Assert.Equal("HU1", GlobalCompoments.Preferences.CurrentUser.ID)
            Assert.Equal(BaseDeDatos.EmpresaDePrueba(), GlobalCompoments.Preferences.CurrentEmpresa.ID)
            Using U As New MainTables.Usuarios
                Assert.True(U.Read("HU1"))
                Assert.Equal(BaseDeDatos.EmpresaDePrueba(), U.Empresa)
            End Using
        Finally
            VuelveAdmin(Cfg)
        End Try
    End Sub

    <Fact>
    Public Sub H02_LaClaveEquivocadaYElUsuarioBloqueadoNoEntran()
        Programa.VentanaPrincipal()
        Dim Cfg = Perfil()
        CreaUsuario("HU2", "")
        CreaUsuario("HU3", "", Bloqueado:=True)
        Try
            ' Entra starts as True, so the Assert.False that follows passes only if ConnectDb
            ' really returned False.
            Dim Entra As Boolean = True
            Dim Vistos = Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU2", "otra"))
            Assert.False(Entra)
            ' Assert.Contains compares whole elements, so a modal window titled exactly
            ' "Contraseña incorrecta" must have appeared during the failed login.
            Assert.Contains("Contraseña incorrecta", Vistos)
            Entra = True
            ' No responder is given, so every window this login opens is simply closed; a locked
            ' user must never reach the company choice.
            Vistos = Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU3", ""))
            Assert.False(Entra)
            Assert.Contains("Usuario bloqueado", Vistos)
        Finally
            VuelveAdmin(Cfg)
        End Try
    End Sub

    <Fact>
    Public Sub H03_UnPermisoDelGrupoNiegaUnaVentanaASusUsuarios()
        Programa.VentanaPrincipal()
        Dim Cfg = Perfil()
        ' The group, from the Herramientas menu, and its permissions (FrmBloqueos, as TsSecurity opens it): the
        ' windows of FrmZonas's section denied in every company.
        Dim G = CType(Programa.AbreVentana("MnuDefineGrupos"), Pribeza.WinForms.DataForm)
        Try
            ' The group is created through its own data window, so it exists in the table before
            ' its permissions are edited.
            Codigo(G, "HG1")
            Escribe(G, "TxtNombre", "Grupo H1")
            Guarda(G)
        Finally
            Cierra(G)
        End Try
        ' FrmBloqueos is built directly with the group's code and name and shown non-modally.
        ' DoEvents lets its load code fill the grid before the grid is read.
        Using B As New Herramientas.Dialogos.FrmBloqueos("HG1", "Grupo H1", Nothing, Nothing)
            B.Show()
            Application.DoEvents()
            Dim Dgv = Campo(Of Pribeza.WinForms.DGV)(B, "DgvBloqueos")
            ' Column 5 holds the full type name of each window. Single fails if FrmZonas is
            ' missing from the list or appears twice.
            Dim Fila = Dgv.Rows.Cast(Of Pribeza.WinForms.DGVRow).Single(Function(R) CStr(R.Cells(5).Value) = GetType(Maestros.Clientes.FrmZonas).FullName)
            ' Setting the current cell makes that row the one the toolbar buttons act on.
            Dgv.CurrentCell = Fila.Cells(1)
            ' Diseñar on the row opens the designer of FrmZonas, before the menu and after it (it still finds the
            ' type). The user picks TxtNombre there and sets its Visible to NO; the second opening shows that NO.
            Dim Visible As String = Nothing
            ' Clicks Diseñar and answers the designer it opens. TxtNombre is chosen in the control
            ' combo and the Visible property row is found; the value is written only when Valor is
            ' given, and then column 2's shown value is read back into Visible. Every window is
            ' closed at the end. The function returns the titles seen.
            Dim Diseña = Function(Valor As String) Contestando(Sub() Campo(Of ToolStripButton)(B, "TsDiseñar").PerformClick(),
                                                          Sub(D)
                                                              If TypeOf D Is Herramientas.Dialogos.DlgFormDesigner(Of Maestros.Clientes.FrmZonas) Then
                                                                  Dim Cmb = Campo(Of ComboBox)(D, "CmbSelectedItem")
                                                                  Cmb.SelectedItem = Cmb.Items.Cast(Of Object).Single(Function(I) I.ToString = "TextBox: TxtNombre")
                                                                  Dim Props = Campo(Of Pribeza.WinForms.DGV)(D, "DgvPropiedades")
                                                                  Dim Fv = Props.Rows.Cast(Of Pribeza.WinForms.DGVRow).Single(Function(R) CStr(R.Cells(0).Value) = "Visible")
                                                                  If Valor IsNot Nothing Then Celda(Props, Fv.RowIndex, "ClValor", Valor)
                                                                  ' This is read after the optional write, so on the
                                                                  ' first call it holds the value just set; on the
                                                                  ' second call it holds whatever the designer loaded.
                                                                  Visible = CStr(Fv.Cells(2).FormattedValue)
                                                              End If
                                                              D.Close()
                                                          End Sub)
            ' Exactly one modal window must appear, the designer, with that title.
            Assert.Equal({"Editor de permisos de grupo/usuario"}, Diseña("NO"))
            ' Denies the current row for the group. Column 3 then holds the Denegar access value.
            Campo(Of ToolStripMenuItem)(B, "TsGrupoDenegar").PerformClick()
            Assert.Equal(CInt(Common.TiposDeAcceso.Denegar), CInt(Fila.Cells(3).DataValue))
            ' Cleared so the next assertion can only pass if the second opening really read "NO"
            ' from what was stored.
            Visible = Nothing
            Assert.Equal({"Editor de permisos de grupo/usuario"}, Diseña(Nothing))
            Assert.Equal("NO", Visible)
        End Using
        CreaUsuario("HU4", "", Grupo:="HG1")
        Using U As New MainTables.Usuarios
            Assert.True(U.Read("HU4"))
            ' The company is written straight into HU4's record. EligeEmpresa still answers the
            ' login in case it asks.
            U.Empresa = BaseDeDatos.EmpresaDePrueba()
            Assert.True(U.Update())
        End Using
        Try
            Dim Entra As Boolean
            Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU4", ""), AddressOf EligeEmpresa)
            Assert.True(Entra)
            Dim Abierta As Form = Nothing
            ' ShowForm returns Nothing for a denied window and shows a message instead. Both are
            ' checked.
            Dim Vistos = Contestando(Sub() Abierta = Tools.Tools.ShowForm(GetType(Maestros.Clientes.FrmZonas)))
            Assert.Null(Abierta)
            Assert.Contains("Acceso Denegado", Vistos)
        Finally
            VuelveAdmin(Cfg)
        End Try
        ' Admin, outside the group, still opens it.
        Dim Zonas = Tools.Tools.ShowForm(GetType(Maestros.Clientes.FrmZonas))
        Assert.NotNull(Zonas)
        Cierra(Zonas)
    End Sub

    <Fact>
    Public Sub H23_ElPermisoYLaClavePuestosConUnaEmpresaElegidaSonDeEsaEmpresa()
        Programa.VentanaPrincipal()
        Dim Empresa = BaseDeDatos.EmpresaDePrueba()
        Dim Objeto = GetType(Maestros.Clientes.FrmSectores).FullName
        ' FrmBloqueos of a group, the company chosen in its list as the user clicks it.
        Dim Elige = Sub(B As Form, Id As String)
                        For Each Item As ListViewItem In Campo(Of ListView)(B, "LstEmpresas").Items
                            Item.Selected = Item.Text = Id
                        Next
                        Application.DoEvents()
                    End Sub
        ' The row is looked up again on every call instead of being kept, so it always comes from
        ' the rows the grid holds at that moment.
        Dim Fila = Function(B As Form) Campo(Of Pribeza.WinForms.DGV)(B, "DgvBloqueos").Rows.Cast(Of Pribeza.WinForms.DGVRow).Single(Function(R) CStr(R.Cells(5).Value) = Objeto)
        Using B As New Herramientas.Dialogos.FrmBloqueos("HG9", "Grupo H9", Nothing, Nothing)
            B.Show()
            Application.DoEvents()
            Elige(B, Empresa)
            Dim Dgv = Campo(Of Pribeza.WinForms.DGV)(B, "DgvBloqueos")
            ' The permission and the password are edited by column name on FrmSectores's row while
            ' the company is selected. Disposing the window then ends the edit.
            Celda(Dgv, Fila(B).RowIndex, "ClPermiso", "Denegar")
            Celda(Dgv, Fila(B).RowIndex, "ClClave", "h9")
        End Using
        ' Opened again: both belong to that company, none to all companies.
        Using B As New Herramientas.Dialogos.FrmBloqueos("HG9", "Grupo H9", Nothing, Nothing)
            B.Show()
            Application.DoEvents()
            ' Reopened with no company chosen, the row shows SinAsignar and an empty password, so
            ' neither value was stored for all companies.
            Assert.Equal(CInt(Common.TiposDeAcceso.SinAsignar), CInt(Fila(B).Cells(3).DataValue))
            Assert.Equal("", CStr(Fila(B).Cells(4).Value))
            Elige(B, Empresa)
            Assert.Equal(CInt(Common.TiposDeAcceso.Denegar), CInt(Fila(B).Cells(3).DataValue))
            Assert.Equal("h9", CStr(Fila(B).Cells(4).Value))
        End Using
        ' The stored row itself carries the company, read with the object's type name as a
        ' parameter.
        Assert.Equal(Empresa, CStr(Sql("SELECT Empresa FROM Main.Permisos WHERE Grupo = 'HG9' AND Objeto = @p0", Objeto)))
    End Sub

    <Fact>
    Public Sub H20_LaClaveCambiadaEnCambiarContrasenaEsLaUnicaQueEntra()
        Programa.VentanaPrincipal()
        Dim Cfg = Perfil()
        CreaUsuario("HU7", "vieja")
        Try
            Dim Entra As Boolean
            ' The first login also answers the company choice, since HU7 has none yet.
            Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU7", "vieja"), AddressOf EligeEmpresa)
            Assert.True(Entra)
            ' Archivo > Cambiar Contraseña: the current password, the new one twice, Aceptar.
            Dim Vistos = ConMensajes(Sub() Programa.Opcion("MnuChangePassword").PerformClick(), Responde:=
                                     Function(Dlg)
                                         Escribe(Dlg, "TxtActual", "vieja")
                                         Escribe(Dlg, "TxtNueva", "nueva")
                                         Escribe(Dlg, "TxtConfirmar", "nueva")
                                         Campo(Of Button)(Dlg, "CmdAceptar").PerformClick()
                                         Return True
                                     End Function)
            ' Exactly two windows are expected in this order: the change-password dialog, listed
            ' by its type name, then the confirmation, listed as caption and text.
            Assert.Equal({"DlgChangePassword", "Cambiar contraseña: La contraseña se ha cambiado correctamente."}, Vistos.ToArray)
            ' The old password must now fail with its message; the new one below must succeed.
            Vistos = Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU7", "vieja"))
            Assert.False(Entra)
            Assert.Contains("Contraseña incorrecta", Vistos)
            Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU7", "nueva"), AddressOf EligeEmpresa)
            Assert.True(Entra)
            Assert.Equal("HU7", GlobalCompoments.Preferences.CurrentUser.ID)
        Finally
            VuelveAdmin(Cfg)
        End Try
    End Sub

#End Region

#Region " Valores de impresión: plantillas, series y querys "

    <Fact>
    Public Sub H04_UnaPlantillaRenombradaYUnaSerieQueLaUsa()
        Programa.VentanaPrincipal()
        ' The template's row as FrmPlantillas.TsNew writes it once the file is read (the Crystal stand-in can't read
        ' the document type out of a .rpt, so the file step is left out); then renamed with the window's TsEdit.
        Dim IdPlantilla As String
        ' Clear starts an empty record, and Update assigns the ID that is kept for the list, the
        ' series and the final read. Content only needs to be non-empty.
        Using T As New Maestros.Otros.Plantillas
            T.Clear()
            T.Nombre = "HPLANTILLA"
            T.Tipo = Maestros.Otros.TipoPlantillas.FacturaDeVenta
            T.Content = New Byte() {1, 2, 3}
            Assert.True(T.Update(), T.ICONN.LastErrorMsg?.Message)
            IdPlantilla = T.ID
        End Using
        Dim P = Programa.AbreVentana("MnuPlantillas")
        Try
            Dim Lista = Campo(Of ListView)(P, "LstPlantillas")
            ' List items are keyed by the template ID in their first column, so the row is found
            ' by the ID just created.
            Dim Item = Lista.Items.Cast(Of ListViewItem).Single(Function(I) I.Text = IdPlantilla)
            Item.Selected = True
            ' TsEdit asks for the new name in an input dialog. The responder types it and accepts,
            ' and only that one window may appear.
            Dim Vistos = Contestando(Sub() Campo(Of ToolStripButton)(P, "TsEdit").PerformClick(),
                                     Sub(Dlg)
                                         Escribe(Dlg, "TextBox", "H Factura de venta")
                                         Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                                     End Sub)
            Assert.Equal(1, Vistos.Count)
            ' The renamed text shows in the name column of the same item, without reloading the
            ' list.
            Assert.Equal("H Factura de venta", Item.SubItems(1).Text)
        Finally
            Cierra(P)
        End Try
        Using T As New Maestros.Otros.Plantillas
            Assert.True(T.Read(IdPlantilla))
            Assert.Equal("H Factura de venta", T.Nombre)
        End Using

        ' The series, with that template for its sales invoices.
        Dim S = CType(Programa.AbreVentana("MnuSeries"), Pribeza.WinForms.DataForm)
        Try
            Codigo(S, "HS1")
            Escribe(S, "TxtDescripcion", "Serie H1")
            Dim Combo = Campo(Of ComboBox)(S, "CmbTemplateFactVenta")
            ' Combo items carry the record code in Codigo, so the template is chosen by its ID and
            ' not by its displayed name.
            Combo.SelectedItem = Combo.Items.Cast(Of Pribeza.WinForms.ExtendedComboItem).Single(Function(I) I.Codigo = IdPlantilla)
            Guarda(S)
        Finally
            Cierra(S)
        End Try
        ' The series is read back by column name, which shows the window saved both the
        ' description and the template in the sales-invoice column.
        Using T As New Maestros.Otros.Series
            Assert.True(T.Read("HS1"))
            Assert.True(T.Found)
            Assert.Equal("Serie H1", CStr(T("Nombre")))
            Assert.Equal(IdPlantilla, CStr(T("Plantilla_FactVenta")))
        End Using
    End Sub

    <Fact>
    Public Sub H05_UnaQueryDefinidaSeListaConSuTipoDeDocumento()
        Programa.VentanaPrincipal()
        Dim F = Programa.AbreVentana("MnuQuerys")
        Try
            Dim Vistos = Contestando(Sub() Campo(Of ToolStripButton)(F, "TsNew").PerformClick(),
                                     Sub(Dlg)
                                         Escribe(Dlg, "TxtNombre", "H Totales por cliente")
                                         Escribe(Dlg, "TxtQuery", "SELECT Cliente, SUM(Total) AS Total FROM FacturasVenta GROUP BY Cliente")
                                         Escribe(Dlg, "TxtDataSet", "HTotales")
                                         Dim Tipo = Campo(Of ComboBox)(Dlg, "CmbTipoDocumento")
                                         ' The document-type combo keys its items by the enum's
                                         ' integer written as text, which is the same form the
                                         ' type list uses below.
                                         Tipo.SelectedItem = Tipo.Items.Cast(Of Pribeza.WinForms.ExtendedComboItem).Single(Function(I) I.Codigo = CStr(CInt(Maestros.Otros.TipoPlantillas.FacturaDeVenta)))
                                         Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                                     End Sub)
            Assert.Equal(1, Vistos.Count)
            ' The query is listed under its document type.
            Dim Tipos = Campo(Of ListView)(F, "LstTipoPlantilla")
            ' DoEvents lets the type list's selection handler fill LstQuerys before it is
            ' searched.
            Tipos.Items.Cast(Of ListViewItem).Single(Function(I) I.Text = CStr(CInt(Maestros.Otros.TipoPlantillas.FacturaDeVenta))).Selected = True
            Application.DoEvents()
            Dim Querys = Campo(Of ListView)(F, "LstQuerys")
            Dim Item = Querys.Items.Cast(Of ListViewItem).Single(Function(I) I.SubItems(1).Text = "H Totales por cliente")
            ' Column 1 holds the query's name and column 3 its data set, while the item text is
            ' the query's ID, which the cache is asked with.
            Assert.Equal("HTotales", Item.SubItems(3).Text)
            ' And the cache the templates read gives its SQL and data set.
            Assert.Equal("HTotales", Cache.Querys.CacheQuerys.GetDataSet(Item.Text))
        Finally
            Cierra(F)
        End Try
    End Sub

#End Region

#Region " El arranque "

    <Fact>
    Public Sub H07_ElArranqueEntraEligeEmpresaYAbreLaVentanaPrincipal()
        Programa.VentanaPrincipal()
        Dim Cfg = Perfil()
        ' The profile gets a name because the login dialog lists profiles and is set to it by ID.
        Cfg.Name = "H Prueba"
        CreaUsuario("HU5", "")
        ' The last profile, last user and auto-connect setting are saved in a tuple and written
        ' back in the Finally, since a real login overwrites them in Config.
        Dim Anterior = (Windows.Config.LastConfigID, Windows.Config.LastUserName, Windows.Config.AutoConectar)
        ' The profile is added under its ID and removed in the Finally. Add throws if that ID is
        ' already present.
        Windows.Config.DbConfigList.Add(Cfg.ID, Cfg)
        Try
            ' As MyApplication's Startup: the login dialog, the profile chosen, user and password typed and Aceptar;
            ' the user asks to choose the company each time (DlgSelectEmpresa's check box).
            Dim Login As Boolean
            Dim Vistos As List(Of String)
            ' The dialog is resolved through injection, the same way startup obtains it, so any
            ' dependencies it registers are supplied.
            Using Dlg As CommonDialogs.DlgLogin = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgLogin)()
                ' Login blocks while the dialog is modal. The responder fills it and presses
                ' Aceptar; the company dialog that follows is answered by the same responder
                ' through the nested modal loop.
                Vistos = Contestando(Sub() Login = Dlg.Login(),
                                     Sub(Ventana)
                                         If TypeOf Ventana Is CommonDialogs.DlgLogin Then
                                             Dim L = CType(Ventana, CommonDialogs.DlgLogin)
                                             L.CmbConfig.IdValue = Cfg.ID
                                             L.TXTNomUsu.Text = "HU5"
                                             L.TXTPass.Text = ""
                                             L.ChkAutoconectar.Checked = False
                                             L.BtnAceptar.PerformClick()
                                         ElseIf TypeOf Ventana Is CommonDialogs.DlgSelectEmpresa Then
                                             ' Ticking ChkShow before choosing means the user asks
                                             ' to choose a company at every login. The stored
                                             ' SelectEmpresa checked below shows it was kept.
                                             Campo(Of CheckBox)(Ventana, "ChkShow").Checked = True
                                             EligeEmpresa(Ventana)
                                         Else
                                             Ventana.Close()
                                         End If
                                     End Sub)
            End Using
            Assert.True(Login, String.Join(", ", Vistos))
            ' Compares against a two-element array's length: exactly two modal windows, the login
            ' and the company choice, may appear.
            Assert.Equal({"Identificación", "Selección de empresa"}.Length, Vistos.Count)
            Assert.Equal("HU5", Windows.Config.LastUserName)
            Assert.Equal(Cfg.ID, Windows.Config.LastConfigID)
            Using U As New MainTables.Usuarios
                Assert.True(U.Read("HU5"))
                Assert.True(U.SelectEmpresa)
            End Using
            ' Then the main form (MyApplication.OnCreateMainForm), with the user and company in its status bar.
            Using Inicio As New FrmInicio
                Inicio.Show()
                Application.DoEvents()
                Dim Estado = Inicio.Controls.OfType(Of StatusStrip).Single
                ' The status strip's items are looked up by name. The user text carries the
                ' logged-in code and the company text the company's fiscal name.
                Assert.Equal("Usuario HU5", Estado.Items("TsUsuario").Text)
                Assert.Equal(GlobalCompoments.Preferences.CurrentEmpresa.NombreFiscal, Estado.Items("TsEmpresa").Text)
                ' More than five top-level menus show that the menu was built for the logged-in
                ' user.
                Assert.True(Inicio.MainMenuStrip.Items.Count > 5)
                Inicio.Close()
            End Using
        Finally
            Windows.Config.DbConfigList.Remove(Cfg.ID)
            Windows.Config.LastConfigID = Anterior.LastConfigID
            Windows.Config.LastUserName = Anterior.LastUserName
            Windows.Config.AutoConectar = Anterior.AutoConectar
            ' Writes the restored values to disk, so the real configuration file is left as it was
            ' found.
            Windows.Config.Save()
            VuelveAdmin(Perfil())
        End Try
    End Sub

    ''' <summary>
    ''' The login dialog's Opciones: in Nueva configuración the wizard's first page, with a name and a repeated
    ''' password that differs, stays there and says so; repeated alike it goes on to the server page. Editar on a
    ''' profile with a password (asked first) goes on without retyping it.
    ''' </summary>
    <Fact>
    Public Sub H24_ElAsistenteDeConexionNoSigueSiLaContraseñaRepetidaNoCoincide()
        Programa.VentanaPrincipal()
        Dim Cfg = Perfil()
        Cfg.Name = "H Con clave"
        ' A password on the profile makes Editar ask for it in FrmInput before the wizard opens.
        Cfg.Password = "clave"
        Windows.Config.DbConfigList.Add(Cfg.ID, Cfg)
        Dim Vistos As New List(Of String)
        Dim Paginas As New List(Of String)
        Try
            ' Each pass opens a new login dialog and takes one of its two menu entries; the
            ' responder below branches on the pass.
            For Each Menu In {"MnuNuevaConfig", "MnuEditaConfig"}
                Using Dlg As CommonDialogs.DlgLogin = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgLogin)()
                    Vistos.AddRange(Contestando(Sub() Dlg.Login(),
                                                Sub(Ventana)
                                                    If TypeOf Ventana Is CommonDialogs.DlgLogin Then
                                                        CType(Ventana, CommonDialogs.DlgLogin).CmbConfig.IdValue = Cfg.ID
                                                        ' PerformClick returns only after the wizard, and
                                                        ' any FrmInput before it, have been answered inside
                                                        ' this click. Then the login dialog is closed so
                                                        ' Login returns.
                                                        Campo(Of ToolStripMenuItem)(Ventana, Menu).PerformClick()
                                                        Ventana.Close()
                                                    ElseIf Ventana.GetType.Name = "FrmInput" Then
                                                        Escribe(Ventana, "TextBox", "clave")
                                                        Campo(Of Button)(Ventana, "CmdOk").PerformClick()
                                                    ElseIf Ventana.GetType.Name = "WizardForm" Then
                                                        Dim Asistente = Campo(Of Pribeza.WinForms.Wizard)(Ventana, "Wizard")
                                                        If Menu = "MnuNuevaConfig" Then
                                                            ' The wizard's first page gets a name and two
                                                            ' passwords that differ. Next must keep it on
                                                            ' CW_Page1, and the message it shows is closed by
                                                            ' the last branch.
                                                            Escribe(Asistente(0), "TxtNombre", "H Nueva")
                                                            Escribe(Asistente(0), "TxtPassWord", "clave")
                                                            Escribe(Asistente(0), "TextBox1", "calve")
                                                            Campo(Of Button)(Ventana, "CmdSiguiente").PerformClick()
                                                            Paginas.Add(Asistente.CurrentPage.GetType.Name)
                                                            ' Once the repeated password matches, the common
                                                            ' Next below moves to CW_Page2.
                                                            Escribe(Asistente(0), "TextBox1", "clave")
                                                        End If
                                                        Campo(Of Button)(Ventana, "CmdSiguiente").PerformClick()
                                                        Paginas.Add(Asistente.CurrentPage.GetType.Name)
                                                        Ventana.Close()
                                                    Else
                                                        Ventana.Close()
                                                    End If
                                                End Sub))
                End Using
            Next
            ' Expected: page 1 after the mismatch, page 2 after the match, then page 2 after
            ' editing, where the stored password was accepted through FrmInput without retyping.
            Assert.Equal({"CW_Page1", "CW_Page2", "CW_Page2"}, Paginas.ToArray)
            Assert.Contains("Confirmar contraseña", Vistos)
        Finally
            Windows.Config.DbConfigList.Remove(Cfg.ID)
        End Try
    End Sub

    <Fact>
    Public Sub H08_EmpresaWizardCreaUnaSegundaEmpresaDesdeLaSeleccionDeEmpresa()
        Programa.VentanaPrincipal()
        Dim Antes As Integer
        Using T As New MainTables.Empresas
            Antes = CInt(T.ICONN.ExecuteScalar("SELECT COUNT(*) FROM Main.Empresas"))
        End Using
        ' DlgSelectEmpresa's "new company" (TsAddEmpresa) opens EmpresaWizard: its two pages are filled and
        ' finished; back in the list the new company is chosen.
        Dim Pasos As New List(Of String)
        Dim Elegida As String = Nothing
        Dim Ocupado As Boolean
        Dim Intentos As Integer
        ' This test uses its own timer instead of Contestando because the answer depends on which
        ' steps have already happened, and only one window is answered per tick.
        Using Reloj As New Timer With {.Interval = 300}
            AddHandler Reloj.Tick,
                Sub()
                    ' While a posted answer is still pending, later ticks do nothing, so no window
                    ' is answered twice and no step is skipped.
                    If Ocupado Then Return
                    ' The window opened last is the one that waits for the user.
                    For Each F As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
                        If Not F.Modal Then Continue For
                        Dim Esta = F
                        ' After "Nueva" and before the wizard is seen, the company dialog is
                        ' passed over, so the wizard that opens above it is the one answered.
                        If TypeOf F Is CommonDialogs.DlgSelectEmpresa AndAlso Pasos.LastOrDefault = "Nueva" Then Continue For
                        Ocupado = True
                        If TypeOf F Is CommonDialogs.DlgSelectEmpresa AndAlso Not Pasos.Contains("Asistente") Then
                            Pasos.Add("Nueva")
                            F.BeginInvoke(Sub()
                                              ' Ocupado is cleared before the click because
                                              ' PerformClick blocks inside the wizard's modal
                                              ' loop. If the flag stayed set until then, no tick
                                              ' could answer the wizard.
                                              Ocupado = False
                                              Campo(Of ToolStripButton)(Esta, "TsAddEmpresa").PerformClick()
                                          End Sub)
                        ElseIf TypeOf F Is CommonDialogs.DlgSelectEmpresa Then
                            Pasos.Add("Elige")
                            F.BeginInvoke(Sub()
                                              Dim Lista = Campo(Of ListView)(Esta, "LstEmpresas")
                                              Dim Nueva = Lista.Items.Cast(Of ListViewItem).FirstOrDefault(Function(I) I.SubItems(1).Text = "H SEGUNDA EMPRESA SL")
                                              If Nueva Is Nothing Then
                                                  ' Not listed yet: the dialog reloads its list once the wizard has returned.
                                                  Pasos.RemoveAt(Pasos.Count - 1)
                                                  Intentos += 1
                                                  If Intentos > 20 Then Esta.Close()
                                              Else
                                                  Elegida = Nueva.Text
                                                  Nueva.Selected = True
                                                  Campo(Of Button)(Esta, "OK_Button").PerformClick()
                                              End If
                                              Ocupado = False
                                          End Sub)
                        ElseIf F.GetType.Name = "WizardForm" Then
                            Pasos.Add("Asistente")
                            F.BeginInvoke(Sub()
                                              ' The wizard's first page is itself an open form,
                                              ' found among OpenForms. Single fails if none or
                                              ' several are open.
                                              Dim P1 = Application.OpenForms.OfType(Of Wizards.EW_Page1).Single
                                              Escribe(P1, "TxtNif", "B87654321")
                                              Escribe(P1, "TxtNombreFiscal", "H SEGUNDA EMPRESA SL")
                                              Escribe(P1, "TxtNombreComercial", "H SEGUNDA")
                                              Escribe(P1, "TxtPoblacion", "Madrid")
                                              Campo(Of Button)(Esta, "CmdSiguiente").PerformClick()
                                              ' DoEvents lets the wizard move to its second page
                                              ' before Finalizar is pressed.
                                              Application.DoEvents()
                                              Campo(Of Button)(Esta, "CmdFinalizar").PerformClick()
                                              Ocupado = False
                                          End Sub)
                        Else
                            ' Any other modal window, such as a message, is recorded by its title
                            ' and closed.
                            Pasos.Add(F.Text)
                            F.BeginInvoke(Sub()
                                              Esta.Close()
                                              Ocupado = False
                                          End Sub)
                        End If
                        Exit For
                    Next
                End Sub
            Reloj.Start()
            Dim Elige As Boolean
            Using Dlg As CommonDialogs.DlgSelectEmpresa = Pribeza.Injection.Injection.Resolve(Of CommonDialogs.DlgSelectEmpresa)()
                Dim Empresa As String = Nothing
                ' SelectEmpresa blocks until the timer's answers close the dialog, and it hands
                ' back the chosen company through its argument.
                Elige = Dlg.SelectEmpresa(Empresa)
                Assert.Equal(Elegida, Empresa)
            End Using
            Reloj.Stop()
            Assert.True(Elige, String.Join(", ", Pasos))
        End Using
        Try
            ' Exactly these three steps in order: no message appeared, the wizard ran once, and
            ' the new company was chosen on the first reload that listed it.
            Assert.Equal({"Nueva", "Asistente", "Elige"}, Pasos.ToArray)
            Assert.Equal(Elegida, GlobalCompoments.Preferences.CurrentEmpresa.ID)
            Using T As New MainTables.Empresas
                Assert.Equal(Antes + 1, CInt(T.ICONN.ExecuteScalar("SELECT COUNT(*) FROM Main.Empresas")))
                Assert.True(T.Read(Elegida))
                Assert.Equal("B87654321", T.NIF)
                Assert.Equal("H SEGUNDA", T.NombreComercial)
            End Using
        Finally
            ' Runs even when the assertions fail, so the session returns to the test company for
            ' the tests that follow.
            Assert.True(GlobalCompoments.Preferences.SetCompany(BaseDeDatos.EmpresaDePrueba()))
        End Try
    End Sub

    <Fact>
    Public Sub H10_SinActividadLaVentanaSeBloqueaYSoloSeDesbloqueaConLaClave()
        Dim F = Programa.VentanaPrincipal()
        ' The Admin user with the empty password (the seeded one can't be read with this copy's placeholder key).
        VuelveAdmin(Perfil())
        ' The setting is kept and restored in the Finally, since turning it on changes what the
        ' idle timer does.
        Dim Bloquea = Windows.Config.LockOnIdle
        Windows.Config.LockOnIdle = True
        Dim Pasos As New List(Of String)
        Try
            ' The program's idle timer runs out (as after Config.IdleTime seconds without input): DlgLockOnIdle
            ' over the main window. A wrong password is refused with its message; the right one unlocks.
            Dim Vistos = Contestando(Sub()
                                         ' The program's idle timer is due in 300 ms and has no
                                         ' period, so it fires once. DoEvents keeps the message
                                         ' loop running so the lock dialog shows and is answered;
                                         ' the loop ends on unlock or after 20 seconds.
                                         Tools.Tools.IdleTimer.Change(300, Threading.Timeout.Infinite)
                                         Dim Hasta = Date.Now.AddSeconds(20)
                                         While Not Pasos.Contains("Desbloqueado") AndAlso Date.Now < Hasta
                                             Application.DoEvents()
                                             Threading.Thread.Sleep(20)
                                         End While
                                     End Sub,
                                     Sub(Dlg)
                                         If TypeOf Dlg Is CommonDialogs.DlgLockOnIdle Then
                                             Escribe(Dlg, "TxtPassword", "mal")
                                             Campo(Of Button)(Dlg, "CmdAccept").PerformClick()
                                             ' A refused password leaves the dialog open; Visible
                                             ' tells which happened.
                                             Pasos.Add(If(Dlg.Visible, "Sigue bloqueado", "Se abrió"))
                                             ' The empty password is Admin's, as set by
                                             ' VuelveAdmin above, so this one must unlock.
                                             Escribe(Dlg, "TxtPassword", "")
                                             Campo(Of Button)(Dlg, "CmdAccept").PerformClick()
                                             If Not Dlg.Visible AndAlso Dlg.DialogResult = DialogResult.OK Then Pasos.Add("Desbloqueado")
                                         Else
                                             Dlg.Close()
                                         End If
                                     End Sub)
            Assert.Equal({"Sigue bloqueado", "Desbloqueado"}, Pasos.ToArray)
            ' Two modal windows: the lock dialog and the message for the wrong password.
            Assert.Equal(2, Vistos.Count)
            Assert.Contains("Contraseña incorrecta", Vistos)
            Assert.False(F.IsDisposed)
        Finally
            Windows.Config.LockOnIdle = Bloquea
            ' An infinite due time stops the idle timer, so it cannot lock a later test.
            Tools.Tools.IdleTimer.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
        End Try
    End Sub

    <Fact>
    Public Sub H10b_LaTarjetaDeUnUsuarioSinAccesoALaEmpresaNoDesbloqueaAunqueSeRepita()
        Dim F = Programa.VentanaPrincipal()
        VuelveAdmin(Perfil())
        ' A user with a card and the test company denied to him (company permission, Denegar 2).
        CreaUsuario("HU8", "")
        Sql("UPDATE Main.Usuarios SET BarCode = @p0 WHERE ID = @p1", "HTARJETA8", "HU8")
        ' The permission row is deleted before it is inserted, so a rerun does not fail on its
        ' fixed ID.
        Sql("DELETE FROM Main.Permisos WHERE ID = @p0", "HP0008")
        Sql("INSERT INTO Main.Permisos (ID, Usuario, Empresa, Tipo, Denegar) VALUES (@p0, @p1, @p2, 3, 2)", "HP0008", "HU8", BaseDeDatos.EmpresaDePrueba())
        Dim Pasos As New List(Of String)
        Try
            ' His card in the lock dialog asks for a company; that choice is cancelled, and the card entered again.
            Using Dlg As New CommonDialogs.DlgLockOnIdle
                ' The dialog is shown modally over the main window, and the responder answers the
                ' dialog itself. The company choice that the card opens inside it is closed by the
                ' other branch, which cancels the choice.
                Contestando(Sub() Dlg.ShowDialog(F),
                            Sub(Ventana)
                                If Ventana Is Dlg Then
                                    For Vez = 1 To 2
                                        Escribe(Dlg, "TxtPassword", "HTARJETA8")
                                        Campo(Of Button)(Dlg, "CmdAccept").PerformClick()
                                        ' After each try the dialog's result shows whether the
                                        ' card let the user in. The loop stops early on an OK, so
                                        ' an unlock would show as "Se abrió".
                                        Pasos.Add(If(Dlg.DialogResult = DialogResult.OK, "Se abrió", "Sigue bloqueado"))
                                        If Dlg.DialogResult = DialogResult.OK Then Exit For
                                    Next
                                    Dlg.Close()
                                Else
                                    Ventana.Close()
                                End If
                            End Sub)
            End Using
            Assert.Equal({"Sigue bloqueado", "Sigue bloqueado"}, Pasos.ToArray)
        Finally
            ' The permission row is removed even on failure, so HU8's denial never outlasts the
            ' test.
            Sql("DELETE FROM Main.Permisos WHERE ID = @p0", "HP0008")
            VuelveAdmin(Perfil())
        End Try
    End Sub

    <Fact>
    Public Sub H11_LaFirmaDeUnAlbaranSinTabletaLoDiceComoElPrograma()
        Programa.VentanaPrincipal()
        ' A delivery note's signature window; with no signature tablet attached (wgssSTU finds no USB device),
        ' capturing tells the user so and leaves the window as it was.
        Using F As New Movimientos.Ventas.FrmSignForm("Albaran", "H00000001")
            F.Show()
            Application.DoEvents()
            ' Capturing with no device must raise exactly one message, titled "Falta dispositivo".
            Dim Vistos = Contestando(Sub() Campo(Of ToolStripItem)(F, "TsCapturaFirma").PerformClick())
            Assert.Equal({"Falta dispositivo"}, Vistos.ToArray)
            ' No image was drawn, so the window is left as it was.
            Assert.Null(Campo(Of PictureBox)(F, "TxtFirma").Image)
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub H13_LasPreferenciasDelUsuarioSeGuardanYVuelvenEnLaSiguienteEntrada()
        Programa.VentanaPrincipal()
        Dim Cfg = Perfil()
        CreaUsuario("HU6", "")
        Try
            Dim Entra As Boolean
            Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU6", ""), AddressOf EligeEmpresa)
            Assert.True(Entra)
            ' Herramientas > Preferencias: lists open the record's window, odd rows in another colour; Aceptar.
            Dim Vistos = Contestando(Sub() Programa.Opcion("MnuPreferencias").PerformClick(),
                                     Sub(Dlg)
                                         ' Index 1 of the list-access combo is the choice that
                                         ' makes lists open the record's window, as
                                         ' OpenDataFormOnList shows after the next login.
                                         Campo(Of ComboBox)(Dlg, "CmbAccesoFichas").SelectedIndex = 1
                                         ' The colour is set on the button itself, which is where
                                         ' the dialog reads it on Aceptar.
                                         Campo(Of Button)(Dlg, "CmdOddRowBackColor").BackColor = Drawing.Color.FromArgb(255, 250, 240, 200)
                                         Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                                     End Sub)
            Assert.Equal(1, Vistos.Count)
            ' The next login reads them back.
            Contestando(Sub() Entra = Tools.Tools.ConnectDb(Cfg, "HU6", ""), AddressOf EligeEmpresa)
            Assert.True(Entra)
            Assert.Equal("HU6", GlobalCompoments.Preferences.CurrentUser.ID)
            Assert.True(GlobalCompoments.Preferences.CurrentUser.OpenDataFormOnList)
            ' The colour is stored as an ARGB integer. With alpha 255 the sign bit is set, so 255,
            ' 250, 240, 200 is stored as -331576.
            Assert.Equal(Drawing.Color.FromArgb(255, 250, 240, 200).ToArgb, CInt(GlobalCompoments.Preferences.CurrentUser("OddRowBackColor")))
        Finally
            VuelveAdmin(Cfg)
        End Try
    End Sub

    <Fact>
    Public Sub H22_ElAlmacenDeLaLineaDeComandosSigueTrasCambiarDeUsuario()
        Programa.VentanaPrincipal()
        Dim Cfg = Perfil()
        VuelveAdmin(Cfg)
        ' The last profile and user are saved in a tuple and restored in the Finally, since the
        ' login made through the menu overwrites them.
        Dim Anterior = (Windows.Config.LastConfigID, Windows.Config.LastUserName)
        Windows.Config.DbConfigList.Add(Cfg.ID, Cfg)
        ' As MyApplication's Startup after the login: the warehouse given on the command line.
        GlobalCompoments.Preferences.SetCommandLineArgs("/A:02")
        Try
            ' Archivo > Cambiar de Usuario: the login dialog, the profile, Admin and Aceptar.
            Dim Vistos = Contestando(Sub() ItemDeMenu("MnuSelectUsuario").PerformClick(),
                                     Sub(Ventana)
                                         ' The only modal window expected is the login dialog, and
                                         ' it is filled with Admin and the test profile.
                                         Dim L = CType(Ventana, CommonDialogs.DlgLogin)
                                         L.CmbConfig.IdValue = Cfg.ID
                                         L.TXTNomUsu.Text = "Admin"
                                         L.TXTPass.Text = ""
                                         L.BtnAceptar.PerformClick()
                                     End Sub)
            Assert.Equal(1, Vistos.Count)
            Assert.True(GlobalCompoments.Preferences.IsCompanySelected)
            ' After the new login, a company is selected and the warehouse is still the one from
            ' the command line.
            Assert.Equal("02", GlobalCompoments.Preferences.CurrentAlmacen)
        Finally
            ' No warehouse on the command line any more (a value over two characters is dropped).
            GlobalCompoments.Preferences.SetCommandLineArgs("/A:000")
            Windows.Config.DbConfigList.Remove(Cfg.ID)
            Windows.Config.LastConfigID = Anterior.LastConfigID
            Windows.Config.LastUserName = Anterior.LastUserName
            Windows.Config.Save()
        End Try
    End Sub

#End Region

#Region " Copia de seguridad "

    <Fact>
    Public Sub H12_LaCopiaDeSeguridadEscribeElFicheroDeLaBase()
        Programa.VentanaPrincipal()
        ' The backup names the database of the profile the user logged in with (Config.LastConfigID).
        Dim Cfg = Perfil()
        ' The last profile is pointed at the test profile, since the backup uses the database of
        ' that profile, and it is restored afterwards.
        Dim Anterior = Windows.Config.LastConfigID
        Windows.Config.DbConfigList.Add(Cfg.ID, Cfg)
        Windows.Config.LastConfigID = Cfg.ID
        ' A random six-character name in the temp folder keeps runs apart, and the file is deleted
        ' in the Finally.
        Dim Fichero = IO.Path.Combine(IO.Path.GetTempPath, "HCopia" & Guid.NewGuid.ToString("N").Substring(0, 6) & ".bak")
        Try
            Dim Vistos = Contestando(Sub() Programa.Opcion("MnuBackup").PerformClick(),
                                     Sub(Dlg)
                                         If TypeOf Dlg Is Herramientas.DlgBackup Then
                                             Escribe(Dlg, "TxtUbicacion", Fichero)
                                             ' The click returns only after the confirmation and
                                             ' the completion message, both answered through the
                                             ' nested loop, are closed. Then the backup dialog is
                                             ' closed.
                                             Campo(Of Button)(Dlg, "CmdBackup").PerformClick()
                                             Dlg.Close()
                                         ElseIf Dlg.Text = "¿Realizar copia de seguridad?" Then
                                             ' Setting DialogResult on a modal window closes it
                                             ' with Yes, which agrees to the backup.
                                             Dlg.DialogResult = DialogResult.Yes
                                         Else
                                             Dlg.Close()
                                         End If
                                     End Sub)
            ' The three windows must appear in order: the backup dialog, the confirmation, then
            ' the completion message.
            Assert.Equal({"Copia de seguridad de la Base de datos", "¿Realizar copia de seguridad?", "Copia de seguridad terminada"}, Vistos.ToArray)
            Assert.True(IO.File.Exists(Fichero))
            Assert.True(New IO.FileInfo(Fichero).Length > 0)
        Finally
            Windows.Config.DbConfigList.Remove(Cfg.ID)
            Windows.Config.LastConfigID = Anterior
            If IO.File.Exists(Fichero) Then IO.File.Delete(Fichero)
        End Try
    End Sub

#End Region

#Region " Edición masiva de tarifas e importación de precios "

    ''' <summary>An item of the main menu by name, plain ones too (Programa.Opcion lists only AutomatedMenuItem).</summary>
    Private Shared Function ItemDeMenu(Nombre As String) As ToolStripMenuItem
        ' Walks the whole menu breadth-first, starting from the top-level items, and returns the
        ' first item with that name. Separators and other non-menu items are dropped by TryCast,
        ' and their children are never queued.
        Dim Pendientes As New Queue(Of ToolStripItem)(Programa.VentanaPrincipal().MainMenuStrip.Items.Cast(Of ToolStripItem))
        While Pendientes.Count > 0
            Dim Item = TryCast(Pendientes.Dequeue, ToolStripMenuItem)
            If Item Is Nothing Then Continue While
            If Item.Name = Nombre Then Return Item
            For Each Hijo As ToolStripItem In Item.DropDownItems
                Pendientes.Enqueue(Hijo)
            Next
        End While
        ' An XunitException fails the test and names the missing item.
        Throw New Xunit.Sdk.XunitException("No hay opción de menú " & Nombre)
    End Function

    ''' <summary>The tariff, the unit and the articles, made if missing.</summary>
    Private Shared Sub MaestrosDeTarifa(Tarifa As String, Unidad As String, ParamArray Articulos() As String)
        Using T As New Maestros.Articulos.Tarifas
            ' Read returns True whether or not the record exists; Found tells which. Only missing
            ' records are created, so reruns reuse what is already there.
            Assert.True(T.Read(Tarifa))
            If Not T.Found Then
                T.Clear()
                T.ID = Tarifa
                T.Nombre = "Tarifa " & Tarifa
                Assert.True(T.Update(), T.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Using U As New Maestros.Articulos.UnidMedidas
            Assert.True(U.Read(Unidad))
            If Not U.Found Then
                U.Clear()
                U.ID = Unidad
                U.Nombre = "Unidad " & Unidad
                Assert.True(U.Update(), U.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        For Each Id In Articulos
            Using A As New Maestros.Articulos.Articulos
                Assert.True(A.Read(Id))
                If A.Found Then Continue For
                A.Clear()
                A.ID = Id
                ' The article's name is set through the indexer by column name.
                A.Item("Nombre") = "Artículo " & Id
                Assert.True(A.Update(), A.ICONN.LastErrorMsg?.Message)
            End Using
        Next
    End Sub

    ''' <summary>Answers the program's search window (SearchWindow): searches and chooses the row with that code.</summary>
    Private Shared Function EligeEnBusqueda(Busqueda As Form, Clave As String) As Boolean
        ' Returns False without touching the window when it is not the search window. The caller's
        ' responder passes that result on.
        If Busqueda.GetType.Name <> "SearchWindow" Then Return False
        Campo(Of Button)(Busqueda, "CmdBuscar").PerformClick()
        ' The search runs first so the list is filled. Codes are trimmed before comparing, so a
        ' padded code in the list still matches.
        Dim Fila = Campo(Of ListView)(Busqueda, "Lista").Items.Cast(Of ListViewItem).FirstOrDefault(Function(I) I.Text.Trim = Clave)
        ' When the code is not listed, the window is left open and False is returned.
        If Fila Is Nothing Then Return False
        Fila.Selected = True
        Campo(Of Button)(Busqueda, "CmdOk").PerformClick()
        Return True
    End Function

    <Fact>
    Public Sub H14_LosPreciosDeUnExcelEntranEnLaTarifaHastaElCodigoVacio()
        Programa.VentanaPrincipal()
        MaestrosDeTarifa("H1", "HU", "HA001", "HA002", "HA003")
        ' Imported twice, the sheet without a unit column: the second sheet's prices replace the first's.
        For Each Precios In {New Decimal() {12.5D, 7.25D}, New Decimal() {13D, 8.5D}}
            ' The sheet: headings, two rows, an empty code (where the import ends) and a row after it.
            Dim Fichero = IO.Path.Combine(IO.Path.GetTempPath, "HPrecios" & Guid.NewGuid.ToString("N").Substring(0, 6) & ".xlsx")
            Using Libro As New OfficeOpenXml.ExcelPackage(New IO.FileInfo(Fichero))
                Dim Hoja = Libro.Workbook.Worksheets.Add("Precios")
                Hoja.Cells("A1").Value = "Código"
                Hoja.Cells("B1").Value = "PVP"
                Hoja.Cells("A2").Value = "HA001"
                Hoja.Cells("B2").Value = Precios(0)
                Hoja.Cells("A3").Value = "HA002"
                Hoja.Cells("B3").Value = Precios(1)
                ' Row 4 has a price but no code, which is where the import stops. Row 5's article
                ' must never receive a price.
                Hoja.Cells("B4").Value = 99
                Hoja.Cells("A5").Value = "HA003"
                Hoja.Cells("B5").Value = 1
                Libro.Save()
            End Using
            Try
                ' Herramientas > Edición masiva > Importar Artículos: the file, a profile with the code in column A
                ' and the price in B; then the tariff and the unit are chosen in their search windows.
                GlobalCompoments.Preferences.CurrentConection.LastErrorMsg = Nothing
                Dim Vistos = ConMensajes(Sub() ItemDeMenu("ImportarArtículosToolStripMenuItem").PerformClick(), Responde:=
                                         Function(Dlg)
                                             If TypeOf Dlg Is Herramientas.Dialogos.DlgConfigExcelImport Then
                                                 ' The profile is named through the combo's text. The
                                                 ' mapping grid pairs each field name in column 0
                                                 ' with the sheet column letter in column 1.
                                                 Escribe(Dlg, "CmbPerfil", "H Precios")
                                                 Escribe(Dlg, "TxtArchivo", Fichero)
                                                 Dim Rejilla = Campo(Of Pribeza.WinForms.DGV)(Dlg, "DgvRelacion")
                                                 For Each Fila As Pribeza.WinForms.DGVRow In Rejilla.Rows
                                                     Select Case CStr(Fila.Cells(0).Value)
                                                         Case "Articulo" : Fila.Cells(1).Value = "A"
                                                         Case "PVP" : Fila.Cells(1).Value = "B"
                                                     End Select
                                                 Next
                                                 Campo(Of Button)(Dlg, "BtnAceptar").PerformClick()
                                                 Return True
                                             End If
                                             ' The first search window, whose title mentions the
                                             ' tariff, gets H1. Any other search window gets the
                                             ' unit HU.
                                             Return EligeEnBusqueda(Dlg, If(Dlg.Text.Contains("tarifa"), "H1", "HU"))
                                         End Function)
                ' Four windows in order: the import setup, the tariff search, the unit search,
                ' then the completion message with no errors.
                Assert.Equal({"DlgConfigExcelImport", "SearchWindow", "SearchWindow", "Importación completada: Importación completada sin errores"}, Vistos.ToArray)
                ' Each row's existing price was looked up without an SQL error.
                Assert.Null(GlobalCompoments.Preferences.CurrentConection.LastErrorMsg)
            Finally
                IO.File.Delete(Fichero)
            End Try
        Next
        For Each Fila In {("HA001", 13D), ("HA002", 8.5D)}
            ' One row per article shows the second import replaced the first instead of adding to
            ' it. The price must be the second sheet's, under unit HU.
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.TarifasArt WHERE Tarifa = @p0 AND Articulo = @p1", "H1", Fila.Item1)))
            Assert.Equal(Fila.Item2, CDec(Sql("SELECT PVP FROM {E}.TarifasArt WHERE Tarifa = @p0 AND Articulo = @p1 AND UdMedida = @p2", "H1", Fila.Item1, "HU")))
        Next
        ' HA003 sits after the empty code, so it has no row in the tariff.
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM {E}.TarifasArt WHERE Tarifa = @p0 AND Articulo = @p1", "H1", "HA003")))
    End Sub

    <Fact>
    Public Sub H15_LosPreciosDeUnaTarifaSubenUnPorcentaje()
        Programa.VentanaPrincipal()
        MaestrosDeTarifa("H2", "HU", "HA004")
        ' The article's price in the tariff, 10.00 (set back on a re-run).
        Dim Id As String
        Using T As New Maestros.Articulos.TarifasArt
            ' When there is no row yet, Sql gives Nothing, and Read gets an empty code so that
            ' Found is False and a new record is cleared.
            Id = CStr(Sql("SELECT ID FROM {E}.TarifasArt WHERE Tarifa = @p0 AND Articulo = @p1", "H2", "HA004"))
            Assert.True(T.Read(If(Id, "")))
            If Not T.Found Then T.Clear()
            T.Articulo = "HA004"
            T.Tarifa = "H2"
            T.UdMedida = "HU"
            ' The price is set back to 10 on every run, so the 12.5 % rise always gives the same
            ' result.
            T.PVP = 10D
            Assert.True(T.Update(), T.ICONN.LastErrorMsg?.Message)
            Id = T.ID
        End Using
        ' Herramientas > Edición masiva > Tarifas: the tariff, every family, 12.5 % up; Cargar lists the new price,
        ' Aplicar writes it once the user agrees.
        Dim F = Programa.AbreVentana("MnuEdicionTarifasArticulos")
        Try
            Dim Tarifa = Campo(Of ComboBox)(F, "CmbTarifa")
            Tarifa.SelectedItem = Tarifa.Items.Cast(Of Pribeza.WinForms.ExtendedComboItem).Single(Function(I) I.Codigo = "H2")
            Pulsa(F, "CmdCargar")
            ' The percentage is set after Cargar, and the list's new-price column shows it. For
            ' example, 10.00 raised 12.5 % gives 10 × 1.125 = 11.25.
            Campo(Of NumericUpDown)(F, "TxtPorcentaje").Value = 12.5D
            Dim Fila = Campo(Of ListView)(F, "LstPrecios").Items.Cast(Of ListViewItem).Single
            ' Columns 4 and 5 hold the old and new prices in N2 under the es-ES culture the
            ' constructor sets, so "10,00" and "11,25".
            Assert.Equal({"HA004", 10D.ToString("N2"), 11.25D.ToString("N2")}, {Fila.Text, Fila.SubItems(4).Text, Fila.SubItems(5).Text})
            ' The confirmation is answered with its "Sí" or "Yes" button; the completion message
            ' follows it.
            Dim Vistos = ConMensajes(Sub() Pulsa(F, "CmdAplicar"), Boton:="Sí|Yes")
            Assert.Equal(2, Vistos.Count)
            ' 12.5D.ToString also follows the es-ES culture, giving "12,5" as the message writes
            ' it.
            Assert.StartsWith("¿Modificar la tarifa?: Se modificarán 1 precios de la tarifa H2 un " & 12.5D.ToString, Vistos(0))
            Assert.Equal("Tarifa modificada: Se han modificado 1 precios.", Vistos(1))
        Finally
            Cierra(F)
        End Try
        Assert.Equal(11.25D, CDec(Sql("SELECT PVP FROM {E}.TarifasArt WHERE ID = @p0", Id)))
    End Sub

    <Fact>
    Public Sub H16_LaAuditoriaDeCambiosListaElCambioDeUnaZona()
        Programa.VentanaPrincipal()
        Dim Esquema = GlobalCompoments.Preferences.CurrentSchema
        Dim Cnn = GlobalCompoments.Preferences.CurrentConection
        ' Updates of the zones' name recorded, as DlgConfigAudit writes it; a zone renamed.
        Using Tr = CType(Cnn.NewTransaction, System.Data.SqlClient.SqlTransaction)
            Assert.True(Common.AuditTrail.AuditTrail.UpdateColumns(Tr, Esquema, "Zonas", "Nombre"), Cnn.LastErrorMsg?.Message)
            Assert.True(Common.AuditTrail.AuditTrail.CreateTrigger(Tr, Esquema, "Zonas", Common.AuditTrail.AuditTrail.TriggerTypes.Update, "Nombre"), Cnn.LastErrorMsg?.Message)
            Tr.Commit()
        End Using
        ' A new unique name on each run, so filtering by the new value finds exactly this change.
        Dim Nuevo = "H" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Try
            Using Zona As New Maestros.Clientes.Zonas
                ' The zone is created if missing and first named "H ZONA". That first update may
                ' itself be audited, but with a different new value, so the filter below leaves it
                ' out.
                Assert.True(Zona.Read("HZ1"))
                If Not Zona.Found Then
                    Zona.Clear()
                    Zona.ID = "HZ1"
                End If
                Zona.Item("Nombre") = "H ZONA"
                Assert.True(Zona.Update(), Zona.ICONN.LastErrorMsg?.Message)
                ' The zone is read again before the second change, so the audited update runs
                ' against the stored row.
                Assert.True(Zona.Read("HZ1"))
                Zona.Item("Nombre") = Nuevo
                Assert.True(Zona.Update(), Zona.ICONN.LastErrorMsg?.Message)
            End Using
        Finally
            ' Dropped even when the updates fail, so later zone changes in other tests are not
            ' audited.
            Using Tr = CType(Cnn.NewTransaction, System.Data.SqlClient.SqlTransaction)
                Assert.True(Common.AuditTrail.AuditTrail.DropTrigger(Tr, Esquema, "Zonas", Common.AuditTrail.AuditTrail.TriggerTypes.Update), Cnn.LastErrorMsg?.Message)
                Tr.Commit()
            End Using
        End Try
        ' Herramientas > Administrador > Auditoría de cambios: Buscar, filtered by table and new value.
        Dim F = Programa.AbreVentana("MnuAuditTrail")
        Try
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripButton)(F, "TsBuscar").PerformClick(), Responde:=
                                     Function(Dlg)
                                         ' Only the find window is answered here; any other window
                                         ' is left to the caller.
                                         If TypeOf Dlg IsNot Pribeza.Data.IFindWindow Then Return False
                                         For Each Fila As Pribeza.WinForms.DGVRow In CType(Dlg, Pribeza.Data.IFindWindow).DgvFiltros.Rows
                                             Select Case CStr(Fila.Cells(0).Value)
                                                 ' Filter rows are matched by their caption in column
                                                 ' 0, and the value goes in column 2.
                                                 Case "Tabla" : Fila.Cells(2).Value = "Zonas"
                                                 Case "Valor Posterior" : Fila.Cells(2).Value = Nuevo
                                             End Select
                                         Next
                                         Campo(Of Button)(Dlg, "CmdBuscar").PerformClick()
                                         Return True
                                     End Function)
            Assert.Equal({"FindWindow"}, Vistos.ToArray)
            Dim Lista = Campo(Of Pribeza.WinForms.ListView)(F, "LstBusqueda")
            ' The result list works in virtual mode, so its size is VirtualListSize and rows are
            ' read with GetVirtualItem.
            Assert.Equal(1, Lista.VirtualListSize)
            Dim Fila0 = Lista.GetVirtualItem(0)
            ' Column positions come from the window's own column headers, so the test does not
            ' depend on column order.
            Assert.Equal("Zonas", Fila0.SubItems(Campo(Of ColumnHeader)(F, "ClTabla").Index).Text.Trim)
            Assert.Equal("Modificación", Fila0.SubItems(Campo(Of ColumnHeader)(F, "ClTipo").Index).Text)
            ' The record's ID is checked with EndsWith, so any text before the zone's code is
            ' allowed.
            Assert.EndsWith("HZ1", Fila0.SubItems(Campo(Of ColumnHeader)(F, "ClIDRegistro").Index).Text.Trim)
        Finally
            Cierra(F)
        End Try
    End Sub

    <Fact>
    Public Sub H17_LaConfiguracionDeLaEmpresaSeGuardaYSeLeeDeNuevo()
        Programa.VentanaPrincipal()
        ' A nine-digit phone, "9" followed by the last eight digits of the clock's ticks,
        ' different on each run. For example, ticks ending in 12345678 give 912345678.
        Dim Telefono = "9" & (Date.Now.Ticks Mod 100000000).ToString("00000000")
        ' The responder runs in a posted callback outside the test's call stack, so an exception
        ' there is kept here and asserted after the dialog closes.
        Dim Fallo As Exception = Nothing
        Dim Empresa = GlobalCompoments.Preferences.CurrentEmpresa
        Try
            ' Herramientas > Administrador > Configuración de empresa: the phone and web typed, the company's
            ' certificate opened from its file with its password ("x", asked for), Aceptar.
            Dim Vistos = ConMensajes(Sub() Programa.Opcion("MnuConfig").PerformClick(), Responde:=
                                     Function(Dlg)
                                         ' ContabilidadTests.Fichero is tried first with the path
                                         ' from the SII_CERTIFICADO environment variable. When it
                                         ' answers the window, nothing more is done with it.
                                         If ContabilidadTests.Fichero(Dlg, Environment.GetEnvironmentVariable("SII_CERTIFICADO")) Then Return True
                                         If Dlg.GetType.Name = "FrmInput" Then
                                             Escribe(Dlg, "TextBox", "x")
                                             Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                                             Return True
                                         End If
                                         If TypeOf Dlg IsNot Herramientas.FrmConfiguracion Then Return False
                                         Try
                                             Valida(Ctl(Of Control)(Dlg, "TxtTelefono"), Telefono)
                                             Valida(Ctl(Of Control)(Dlg, "TxtPaginaWeb"), "www.h-prueba.es")
                                             Campo(Of ToolStripItem)(Dlg, "TsOpenCert").PerformClick()
                                             Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                                         Catch Ex As Exception
                                             Fallo = Ex
                                         End Try
                                         ' Not saved: dropped (a refused field would keep it from closing), for the asserts below to tell.
                                         If Dlg.Visible Then Dlg.Dispose()
                                         Return True
                                     End Function)
            Assert.True(Fallo Is Nothing, Fallo?.ToString)
            ' Exactly these three windows, in order: the configuration, then the two opened while
            ' loading the certificate.
            Assert.Equal({"FrmConfiguracion", "DialogForm", "FrmInput"}, Vistos.ToArray)
            ' The stored phone is trimmed because the column value may carry padding. The
            ' in-memory company must show the same value.
            Assert.Equal(Telefono, CStr(Sql("SELECT Tlf FROM Main.Empresas WHERE ID = @p0", BaseDeDatos.EmpresaDePrueba())).Trim)
            Assert.Equal(Telefono, CStr(Empresa("Tlf")).Trim)
            Assert.Equal("x", Empresa.CertPassword)
            ' Opened again, it shows what was saved: the certificate opens with the password kept.
            Dim Leidos As String() = Nothing
            Vistos = ConMensajes(Sub() Programa.Opcion("MnuConfig").PerformClick(), Responde:=
                                 Function(Dlg)
                                     If TypeOf Dlg IsNot Herramientas.FrmConfiguracion Then Return False
                                     ' The phone, web and certificate name are read from the
                                     ' controls as they loaded. Cancel then closes the window
                                     ' without saving.
                                     Leidos = {Ctl(Of Control)(Dlg, "TxtTelefono").Text, Ctl(Of Control)(Dlg, "TxtPaginaWeb").Text, Ctl(Of Control)(Dlg, "TxtNombreCert").Text}
                                     Campo(Of Button)(Dlg, "CmdCancel").PerformClick()
                                     Return True
                                 End Function)
            Assert.Equal({"FrmConfiguracion"}, Vistos.ToArray)
            ' The certificate's name loads on reopening, so the kept password opened it without
            ' asking again.
            Assert.Equal({Telefono, "www.h-prueba.es", "CN=B12345678"}, Leidos)
        Finally
            ' The certificate and its password are cleared even on failure, so the test company
            ' does not keep them.
            Empresa.Certificado = Nothing
            Empresa.CertPassword = Nothing
            Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
        End Try
    End Sub

    <Fact>
    Public Sub H18_ElMenuVentanasOrdenaLasVentanasAbiertas()
        ' The user chooses to work with windows, not tabs (Herramientas > Preferencias, Modo de navegación): the
        ' main window built for him then holds its windows inside and keeps the Ventanas menu.
        Dim Anterior = Programa.VentanaPrincipal()
        Dim Pestanas = GlobalCompoments.Preferences.CurrentUser.TabNavigation
        Contestando(Sub() Programa.Opcion("MnuPreferencias").PerformClick(),
                    Sub(Dlg)
                        ' Index 0 of the navigation combo is windows mode, as the TabNavigation
                        ' checked below shows.
                        Campo(Of ComboBox)(Dlg, "CmbModoNavegacion").SelectedIndex = 0
                        Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                    End Sub)
        Assert.False(GlobalCompoments.Preferences.CurrentUser.TabNavigation)
        ' The main window built for tabs is closed, so the next call builds one for windows mode.
        Programa.Cierra(Anterior)
        Dim Principal = Programa.VentanaPrincipal()
        Dim A As Form = Nothing, B As Form = Nothing
        Try
            ' Two windows opened from the menu, inside the main window, one over the other.
            A = Programa.AbreVentana("MnuDefineGrupos")
            B = Programa.AbreVentana("MnuSeries")
            Assert.Same(Principal, A.MdiParent)
            Assert.Same(Principal, B.MdiParent)
            ' A document's preview (PrintHelper.PrintPreview, FrmPlantillas' sample) opens inside the main window too.
            Dim Vista As New CommonDialogs.FrmReportWindow With {.LocalReport = New CrystalDecisions.CrystalReports.Engine.ReportDocument}
            Vista.ShowDocument("Documento H", True)
            Dim PadreVista = Vista.MdiParent
            Cierra(Vista)
            Assert.Same(Principal, PadreVista)
            For Each V In {A, B}
                ' Both windows get normal state, the same 300×200 size and the same position, so
                ' each layout starts from two windows lying on top of each other.
                V.WindowState = FormWindowState.Normal
                V.Bounds = New Drawing.Rectangle(0, 0, 300, 200)
            Next
            Application.DoEvents()
            ' Ventanas > Cascada: each window below and right of the one before, as LayoutMdi(Cascade) leaves them.
            ItemDeMenu("MnuCascade").PerformClick()
            Application.DoEvents()
            ' After cascading, the higher window counts as first, whichever it is; the other must
            ' be both lower and further right.
            Dim Primera = If(A.Top <= B.Top, A, B)
            Dim Segunda = If(Primera Is A, B, A)
            Assert.True(Segunda.Top > Primera.Top AndAlso Segunda.Left > Primera.Left, A.Bounds.ToString & " " & B.Bounds.ToString)
            ' Ventanas > Mosaico vertical: side by side, filling the main window's client area.
            ItemDeMenu("MnuVerticalMosaic").PerformClick()
            Application.DoEvents()
            Dim Izquierda = If(A.Left <= B.Left, A, B)
            Dim Derecha = If(Izquierda Is A, B, A)
            Assert.Equal(Izquierda.Top, Derecha.Top)
            ' Side by side with the same top. A one-pixel allowance accepts touching edges, and
            ' heights over 200 show the windows were stretched to the client area.
            Assert.True(Derecha.Left >= Izquierda.Right - 1, A.Bounds.ToString & " " & B.Bounds.ToString)
            Assert.True(A.Height > 200 AndAlso B.Height > 200, A.Bounds.ToString & " " & B.Bounds.ToString)
        Finally
            If A IsNot Nothing Then Cierra(A)
            If B IsNot Nothing Then Cierra(B)
            ' The preference as it was, and a main window built for it for the tests that follow.
            Using U As New MainTables.Usuarios
                Assert.True(U.Read(GlobalCompoments.Preferences.CurrentUser.ID))
                ' Only the TabNavigation column is written back on a fresh record, and the
                ' session's CurrentUser is then read again so it sees the restored value.
                U.TabNavigation = Pestanas
                Assert.True(U.Update(), U.ICONN.LastErrorMsg?.Message)
            End Using
            GlobalCompoments.Preferences.CurrentUser.Read(GlobalCompoments.Preferences.CurrentUser.ID)
            Programa.Cierra(Principal)
        End Try
    End Sub

    <Fact>
    Public Sub H19_DesconectarUsuariosSinServidorDeLicenciasNoListaANadie()
        Programa.VentanaPrincipal()
        ' Herramientas > Desconectar Usuarios: the program runs on no licence server (not in service mode), so the
        ' server's list is refused (ListServiceStatus gives Nothing) and the window lists nobody, as its code does.
        Dim F = Programa.AbreVentana("MnuDesconectarUsuarios")
        Try
            ' Refresh and disconnect both run without any modal window; with no server list,
            ' neither has anything to show or act on.
            Dim Vistos = ConMensajes(Sub()
                                         Pulsa(F, "TsRefresh")
                                         Pulsa(F, "TsDisconnect")
                                     End Sub)
            Assert.Empty(Vistos)
            Assert.Equal(0, Campo(Of ListView)(F, "LstUsuarios").Items.Count)
            ' The counter label reports the empty list in the window's own wording.
            Assert.Equal("0 usuarios en la lista", Campo(Of ToolStripItem)(F, "LbLUsuarios").Text)
        Finally
            Cierra(F)
        End Try
    End Sub

#End Region

#Region " Recursos de los formularios "

    ''' <summary>
    ''' Supplied by xUnit through the constructor, and used by H09 to list the windows it skipped or
    ''' could not build.
    ''' </summary>
    Private ReadOnly Salida As Abstractions.ITestOutputHelper

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the culture is set on whatever thread runs
    ''' that test. The N2 and decimal texts in H15 depend on it.
    ''' </summary>
    Public Sub New(Salida As Abstractions.ITestOutputHelper)
        Me.Salida = Salida
        ' The program runs in Spanish; each test may run on another thread of the runner.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
    End Sub

    ''' <summary>
    ''' Every window of 003 whose .resx is in the build is built from it, one at a time, and disposed before the next
    ''' (kept alive, their handles, fonts and images pile up until GDI+ gives out). None may fail on a resource
    ''' its designer reads; other refusals (a window that needs arguments or data) are only listed.
    ''' </summary>
    <Fact>
    Public Sub H09_CadaVentanaConSuResxSeConstruyeSinFaltarleRecursos()
        Programa.VentanaPrincipal()
        ' Every embedded .resources file of the program's assembly is considered, in name order so
        ' the output lists the same way on every run.
        Dim Ensamblado = GetType(FrmInicio).Assembly
        Dim FaltanRecursos As New List(Of String)
        Dim Construidas As Integer
        For Each Nombre In Ensamblado.GetManifestResourceNames.Where(Function(N) N.EndsWith(".resources")).OrderBy(Function(N) N)
            ' The type name is the resource name without its ".resources" suffix. Resources not
            ' named after a type give Nothing and are skipped, as are abstract types and
            ' non-controls.
            Dim Tipo = Ensamblado.GetType(Nombre.Substring(0, Nombre.Length - ".resources".Length))
            If Tipo Is Nothing OrElse Tipo.IsAbstract OrElse Not GetType(Control).IsAssignableFrom(Tipo) Then Continue For
            ' FrmInicio is left out together with types that have no parameterless constructor,
            ' public or not. Both are only listed in the output.
            If Tipo Is GetType(FrmInicio) OrElse Tipo.GetConstructor(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, Type.EmptyTypes, Nothing) Is Nothing Then
                Salida.WriteLine("sin constructor vacío: " & Tipo.FullName)
                Continue For
            End If
            Dim Fallo As Exception = Nothing
            ' Runs inside Contestando, so a message box a constructor shows is closed instead of
            ' blocking.
            Dim Vistos = Contestando(Sub()
                                         Try
                                             ' CreateInstance with True also reaches non-public
                                             ' constructors. Using disposes each control at once,
                                             ' before the next one is built.
                                             Using C = CType(Activator.CreateInstance(Tipo, True), Control)
                                                 Construidas += 1
                                             End Using
                                         Catch ex As TargetInvocationException
                                             ' Reflection wraps constructor errors, so the inner
                                             ' exception is the one classified.
                                             Fallo = If(ex.InnerException, ex)
                                         Catch ex As Exception
                                             Fallo = ex
                                         End Try
                                     End Sub)
            If Fallo Is Nothing Then Continue For
            Dim Texto = Tipo.FullName & ": " & Fallo.GetType.Name & " " & Fallo.Message
            ' A failure counts as a missing resource if it is a MissingManifestResourceException
            ' or its stack passes through a ResourceManager. Anything else is only written to the
            ' output.
            If TypeOf Fallo Is Resources.MissingManifestResourceException OrElse If(Fallo.StackTrace, "").Contains("ResourceManager") Then
                FaltanRecursos.Add(Texto)
            Else
                Salida.WriteLine("no construida: " & Texto.Replace(vbLf, " "))
            End If
        Next
        Salida.WriteLine("construidas: " & Construidas)
        ' More than 150 windows must be built, so a loop that silently skipped nearly everything
        ' would not pass.
        Assert.True(Construidas > 150, "Sólo se construyeron " & Construidas)
        Assert.True(FaltanRecursos.Count = 0, String.Join(vbLf, FaltanRecursos))
    End Sub

#End Region

#Region " Ventana principal: panel de navegación "

    <Fact>
    Public Sub H06_ElPanelDeNavegacionGuardaSusBandasYSiEstaPlegado()
        Dim F = Programa.VentanaPrincipal()
        Dim Barra = Campo(Of Guifreaks.NavigationBar.NaviBar)(F, "NavigationBar")
        ' At least six bands must be present in the navigation bar.
        Assert.True(Barra.Controls.OfType(Of Guifreaks.NavigationBar.NaviBand).Count() >= 6)
        Dim Bandas = Windows.Config.VisibleBandsCount
        Dim Plegado = Windows.Config.NavBarCollapsed
        Try
            ' The user drags the grip to show fewer large buttons, and folds the pane: both kept at once.
            Barra.VisibleLargeButtons = If(Bandas = 2, 3, 2)
            Barra.Collapsed = Not Plegado
            Dim Fichero As New Xml.XmlDocument
            ' The file is read right after the properties are set, so setting them must have
            ' written the configuration to disk at once.
            Fichero.Load(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Landeto", "FENLEREN", "config.xml"))
            Assert.Equal(Barra.VisibleLargeButtons.ToString, Fichero.DocumentElement("VisibleBandsCount").InnerText)
            Assert.Equal((Not Plegado).ToString, Fichero.DocumentElement("NavBarCollapsed").InnerText)
            ' A main window opened afterwards shows the pane as it was left.
            Using Otra As New FrmInicio
                Dim OtraBarra = Campo(Of Guifreaks.NavigationBar.NaviBar)(Otra, "NavigationBar")
                Otra.Show()
                Application.DoEvents()
                Assert.Equal(Barra.VisibleLargeButtons, OtraBarra.VisibleLargeButtons)
                Assert.Equal(Not Plegado, OtraBarra.Collapsed)
                Otra.Close()
            End Using
        Finally
            Barra.VisibleLargeButtons = Bandas
            Barra.Collapsed = Plegado
        End Try
        ' Setting the bar back also restored the configuration values, which shows the bar's
        ' setters write through to Config.
        Assert.Equal(Bandas, Windows.Config.VisibleBandsCount)
        Assert.Equal(Plegado, Windows.Config.NavBarCollapsed)
    End Sub

    ''' <summary>The node of a navigation tree that stands for that menu item.</summary>
    Private Shared Function Nodo(Nodos As TreeNodeCollection, Item As ToolStripItem) As TreeNode
        ' Depth-first search. Each node's Tag is compared by reference with the menu item,
        ' children are searched before the next sibling, and Nothing comes back when no node
        ' matches.
        For Each N As TreeNode In Nodos
            Dim Hallado = If(N.Tag Is Item, N, Nodo(N.Nodes, Item))
            If Hallado IsNot Nothing Then Return Hallado
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub H21_LosFavoritosVuelvenTrasOrdenarlosYEnOtraVentanaPrincipal()
        Dim F = Programa.VentanaPrincipal()
        Dim Arbol = Campo(Of TreeView)(F, "TreeMaestros")
        Dim Lista = Campo(Of ListView)(F, "LstFavoritos")
        ' Only titles starting with "HF " are kept, in list order, so favourites that were there
        ' before do not affect the comparisons.
        Dim Titulos = Function(L As ListView) L.Items.Cast(Of ListViewItem).Select(Function(I) I.Text).Where(Function(T) T.StartsWith("HF ")).ToArray
        ' Two menu items of the Maestros band (in submenus), each added with "Añadir a favoritos" and a title.
        For Each Item In {("MnuZonas", "HF Zonas"), ("MnuSectores", "HF Sectores")}
            Arbol.SelectedNode = Nodo(Arbol.Nodes, Programa.Opcion(Item.Item1))
            ' The context menu key over the tree (WM_CONTEXTMENU), which opens the navigation pane's menu.
            GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Arbol, {Message.Create(Arbol.Handle, &H7B, Arbol.Handle, New IntPtr(-1))})
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "MnuAddToFavorites").PerformClick(), Responde:=
                                     Function(Dlg)
                                         Escribe(Dlg, "TxtNombre", Item.Item2)
                                         ' The first icon is chosen before accepting.
                                         Campo(Of ListView)(Dlg, "LstIconos").Items(0).Selected = True
                                         Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                                         Return True
                                     End Function)
            ' The navigation pane's context menu is closed by hand, so the next pass opens it
            ' afresh.
            Campo(Of ContextMenuStrip)(F, "NaviBarContextMenu").Close()
            Assert.Equal({"DlgFavoritos"}, Vistos.ToArray)
        Next
        ' Before sorting, the favourites appear in the order they were added.
        Assert.Equal({"HF Zonas", "HF Sectores"}, Titulos(Lista))
        ' Orden Alfabético reloads the list from the table, sorted.
        Campo(Of ToolStripItem)(F, "MnuSortAlphabetic").PerformClick()
        ' After sorting, the list is in alphabetical order, so Sectores now comes before Zonas.
        Assert.Equal({"HF Sectores", "HF Zonas"}, Titulos(Lista))
        ' A main window opened afterwards lists them too.
        Using Otra As New FrmInicio
            Otra.Show()
            Application.DoEvents()
            ' A new main window loads the favourites in the same sorted order.
            Assert.Equal({"HF Sectores", "HF Zonas"}, Titulos(Campo(Of ListView)(Otra, "LstFavoritos")))
            Otra.Close()
        End Using
    End Sub

#End Region

End Class
