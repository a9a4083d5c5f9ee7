Imports Xunit
Imports Pribeza.Data
Imports FENLEREN.Data

''' <summary>
''' The data layer against the SQL Server stand-in, with the database the program's own scripts create.
''' </summary>
Public Class DataTests

    <Fact>
    Public Sub CreaLaBaseDeDatosConLosScriptsDelPrograma()
        Licencia.Activar()
        Using Cnn As CnnSQLServer = BaseDeDatos.NuevaBase("Fen")
            DataTools.DataTools.CreateDataBaseMainTables(Cnn, Nothing, Nothing)
            Assert.Equal(1.112D, CDec(Cnn.ExecuteScalar("SELECT Version FROM Main.DBV")))
            Assert.Equal(1, CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM Main.Usuarios WHERE ID = 'Admin'")))
            Assert.True(CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM Main.Paises")) > 1)
        End Using
    End Sub

    <Fact>
    Public Sub UnaEmpresaNuevaTieneSuEsquemaYQuedaSeleccionada()
        Dim Id As String = BaseDeDatos.EmpresaDePrueba()
        Dim P = GlobalCompoments.Preferences
        Assert.Equal("EMP" & Id, P.CurrentSchema)
        Assert.Equal(Id, P.CurrentEmpresa.ID)
        Assert.Equal(Id, P.CurrentUser.Empresa)
        Assert.True(CInt(P.CurrentConection.ExecuteScalar("SELECT COUNT(*) FROM " & P.CurrentSchema & ".Almacenes")) >= 1)
        ' A company that does not exist is refused with the program's own message.
        Assert.False(P.SetCompany("999"))
        Assert.Contains("999", P.CurrentConection.LastErrorMsg.Message)
    End Sub

End Class

Public Class DbConfigTests

    <Fact>
    Public Sub UnPerfilExportadoSeImportaIgualYSoloConSuClave()
        Dim Perfil As New Common.DbConfig With {.Name = "Pruebas", .InstanceName = "127.0.0.1,14330", .DbName = "FENLEREN",
                                                .AuthSQL = True, .DbUserName = "sa", .DbPassword = "secreta", .LicenseServerPort = 1234}
        Dim Importado = Common.DbConfig.LoadFromBase64(Perfil.ToBase64(""), "")
        Assert.Equal(Perfil.ID, Importado.ID)
        Assert.Equal("127.0.0.1,14330", Importado.InstanceName)
        Assert.Equal("FENLEREN", Importado.DbName)
        Assert.True(Importado.AuthSQL)
        Assert.Equal("secreta", Importado.DbPassword)
        Assert.Equal(1234, Importado.LicenseServerPort)
        ' The default export password is the one the default import uses, and no other opens it.
        Assert.Equal("Pruebas", Common.DbConfig.LoadFromBase64(Perfil.ToBase64()).Name)
        Assert.ThrowsAny(Of Exception)(Function() Common.DbConfig.LoadFromBase64(Perfil.ToBase64("otra"), ""))
        ' A missing port reads as the licence server's default.
        Assert.Equal(55442, New Common.DbConfig().LicenseServerPort)
    End Sub

End Class
