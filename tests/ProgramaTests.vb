Imports Xunit
Imports FENLEREN.Data

''' <summary>
''' The program's own start (003 Tools.ConnectDb, as DlgLogin's Aceptar calls it) behind the licence, against the
''' SQL Server stand-in.
''' </summary>
Public Class ProgramaTests

    <Fact>
    Public Sub UnUsuarioEntraConSuPerfilYQuedaEnSuEmpresa()
        Dim Empresa As String = BaseDeDatos.EmpresaDePrueba()
        Dim Cfg As New Common.DbConfig With {.InstanceName = BaseDeDatos.Instancia, .AuthSQL = True, .DbUserName = BaseDeDatos.Usuario, .DbPassword = "",
                                             .DbName = GlobalCompoments.Preferences.CurrentConection.DataBase}
        ' The seeded Admin's password can't be read with this copy's placeholder key: it is cleared through the
        ' program's own Usuarios class, as FrmUsuarios does, and the company is kept without asking.
        Using Admin As New MainTables.Usuarios
            Assert.True(Admin.Read("Admin"))
            Admin.PassWord = ""
            Admin.SelectEmpresa = False
            Assert.True(Admin.Update(), Admin.ICONN.LastErrorMsg?.Message)
        End Using

        Assert.True(FENLEREN.Windows.Tools.Tools.ConnectDb(Cfg, "Admin", ""))
        Dim P = GlobalCompoments.Preferences
        Assert.Equal("Admin", P.CurrentUser.ID, ignoreCase:=True)
        Assert.Equal(Empresa, P.CurrentEmpresa.ID)
        Assert.Equal(BaseDeDatos.Instancia, P.CurrentServer)
    End Sub

    <Fact>
    Public Sub LaVentanaPrincipalAbreConElUsuarioYLaEmpresaYSusMenus()
        Dim F = Programa.VentanaPrincipal()
        Dim Estado = F.Controls.OfType(Of System.Windows.Forms.StatusStrip).Single
        Assert.Equal(GlobalCompoments.Preferences.CurrentEmpresa.NombreFiscal, Estado.Items("TsEmpresa").Text)
        Assert.Equal(GlobalCompoments.Preferences.CurrentUser.Nombre, Estado.Items("TsUsuario").Text)
        ' Each menu opens the window it names, inside the main window.
        Dim Ventana = Programa.AbreVentana("MnuZonas")
        Assert.Equal("FrmZonas", Ventana.GetType.Name)
        Programa.Cierra(Ventana)
    End Sub

    <Fact>
    Public Sub AlCerrarLaPestanaActivaSeVeLaSiguienteVentana()
        ' Two windows open as tabs of the main window; the user goes back to the first tab and closes it: the
        ' window of the next tab shows in its place, not an empty area.
        Dim Pestanas = Formularios.Campo(Of Pribeza.WinForms.TabWindows)(Programa.VentanaPrincipal(), "DockPanel")
        Dim A = Programa.AbreVentana("MnuZonas")
        Dim B As System.Windows.Forms.Form = Nothing
        Try
            B = Programa.AbreVentana("MnuSectores")
            Pestanas.SelectedIndex = Pestanas.TabPages.IndexOf(Pribeza.WinForms.TabWindows.GetTabFromForm(A))
            System.Windows.Forms.Application.DoEvents()
            Assert.True(A.Visible)
            Assert.False(B.Visible)
            Programa.Cierra(A)
            Assert.Equal(Pestanas.TabPages.IndexOf(Pribeza.WinForms.TabWindows.GetTabFromForm(B)), Pestanas.SelectedIndex)
            Assert.True(B.Visible, "La ventana de la pestaña que queda seleccionada no se ve")
        Finally
            If Not A.IsDisposed Then Programa.Cierra(A)
            If B IsNot Nothing Then Programa.Cierra(B)
        End Try
    End Sub

End Class
