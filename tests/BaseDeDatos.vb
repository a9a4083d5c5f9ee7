Imports Pribeza.Data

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

End Module
