Imports Xunit
Imports Pribeza.Data
Imports FENLEREN.Data

''' <summary>
''' The SQL Server stand-in that tests/run starts (stubs/start-sqlserver.sh): instance 127.0.0.1,PORT with a SQL login.
''' </summary>
Friend Module BaseDeDatos

    Friend ReadOnly Property Instancia As String
        Get
            Return "127.0.0.1," & If(Environment.GetEnvironmentVariable("SQLSERVER_PORT"), "14330")
        End Get
    End Property

    Friend Const Usuario As String = "sa"

    ''' <summary>A new, empty database for one test, opened with the program's own connection class.</summary>
    Friend Function NuevaBase(Prefijo As String) As CnnSQLServer
        Return CnnSQLServer.CreateDataBase(False, Instancia, False, Prefijo & Guid.NewGuid.ToString("N").Substring(0, 8), Usuario, "")
    End Function

    Private Conectada As Boolean
    Private Empresa As String

    ''' <summary>
    ''' One database for the data tests, made as ConfigWizard's page 3 makes it (CreateDataBase and
    ''' CreateDataBaseMainTables), connected as the login connects (DataTools.ConnectDb) with the Admin user
    ''' (Preferences.SetUser).
    ''' </summary>
    Friend Sub BaseConectada()
        If Conectada Then Return
        Licencia.Activar()
        Dim Cfg As New Common.DbConfig With {.InstanceName = Instancia, .AuthSQL = True, .DbUserName = Usuario, .DbPassword = ""}
        Using Cnn As CnnSQLServer = NuevaBase("Fen")
            Cfg.DbName = Cnn.DataBase
            DataTools.DataTools.CreateDataBaseMainTables(Cnn, Nothing, Nothing)
        End Using
        Assert.Equal(Common.DbConnectResult.OK, DataTools.DataTools.ConnectDb(Cfg, False))
        Assert.True(GlobalCompoments.Preferences.SetUser("Admin", False))
        Conectada = True
    End Sub

    ''' <summary>
    ''' The connected database with a company made as EmpresaWizard makes it (Empresas.Update in a transaction),
    ''' then selected (SetCompany). Returns the company's ID.
    ''' </summary>
    Friend Function EmpresaDePrueba() As String
        If Empresa IsNot Nothing Then Return Empresa
        BaseConectada()
        Using TEmpresas As New MainTables.Empresas
            Dim Tr = IConn.DefaultConnection.NewTransaction
            TEmpresas.NIF = "B12345678"
            TEmpresas.NombreFiscal = "EMPRESA DE PRUEBA SL"
            TEmpresas.NombreComercial = "PRUEBA"
            ' The code lengths and decimals EmpresaWizard's second page starts with.
            TEmpresas.CdArFixed = True
            TEmpresas.CdArChars = 5
            TEmpresas.PgcChars = 9
            TEmpresas.DecimalesUnidades = 2
            TEmpresas.DecimalesCompra = 2
            TEmpresas.DecimalesVenta = 2
            Assert.True(TEmpresas.Update(Tr), If(IConn.DefaultConnection.LastErrorMsg?.ToString, ""))
            Tr.Commit()
            Empresa = TEmpresas.ID
        End Using
        Assert.True(GlobalCompoments.Preferences.SetCompany(Empresa), If(IConn.DefaultConnection.LastErrorMsg?.ToString, ""))
        Return Empresa
    End Function

End Module
