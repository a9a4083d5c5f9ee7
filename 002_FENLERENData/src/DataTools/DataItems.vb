' Connects the application to its SQL Server database, compares the schema version stored in
' Main.DBV with SupportedDBVersion, and can create or upgrade that schema. ConnectDb opens the
' connection, reads the version, and then refuses it, upgrades it through UpgradeDB, or hands it
' to OnConnectingToDb, whose ConnectingToDb event lets subscribers ask for a further upgrade.
' CreateDataBaseMainTables and the UpdateTo steps run SQL through ExecuteScript on one command
' bound to one transaction. They raise CreateMainTables or UpgradeDataBase so handlers can add
' work to that same transaction. ExecStoredProcedure runs a long procedure on its own connection
' and turns server info messages into progress through UpdateInfo and SharedPA.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Pribeza.Data
Imports FENLEREN.Data.Singleton
Imports FENLEREN.Data.Extensions

Namespace DataTools
    ''' <summary>
    ''' Passed to UpgradeDataBase handlers with Cancel starting as False. Command is already bound
    ''' to the upgrade transaction and Empresas holds every company ID, so handlers can add
    ''' per-company schema changes that commit or fail with the rest.
    ''' </summary>
    Public Class UpgradeDataBaseEventArgs : Inherits System.ComponentModel.CancelEventArgs
        Private ReadOnly _Command As DbCommand, _Empresas As String()

        Public Sub New(Command As DbCommand, Empresas As String())
            MyBase.New(False)
            Me._Command = Command
            Me._Empresas = Empresas
        End Sub
        Public ReadOnly Property Command As DbCommand
            Get
                Return _Command
            End Get
        End Property
        Public ReadOnly Property Empresas As String()
            Get
                Return _Empresas
            End Get
        End Property
    End Class

    Public Module DataTools
        Public Delegate Sub CreateMainTablesEventHandler(Command As DbCommand, StatusControl As Control, ProgressBar As ProgressBar)
        ''' <summary>
        ''' Result is ByRef, so a handler can replace the OK value it receives, for example with
        ''' UpgradeDb to ask for another upgrade pass.
        ''' </summary>
        Public Delegate Sub ConnectingToDbEventHandler(Connection As IConn, ByRef Result As Common.DbConnectResult)
        Public Delegate Sub UpgradeDataBaseEventHandler(e As UpgradeDataBaseEventArgs)

        Public Event CreateMainTables As CreateMainTablesEventHandler
        Public Event ConnectingToDb As ConnectingToDbEventHandler
        Public Event UpgradeDataBase As UpgradeDataBaseEventHandler

        ''' <summary>
        ''' Raises ConnectingToDb and, if upgrading is allowed and a handler answered UpgradeDb,
        ''' upgrades and then raises the event again. It repeats until handlers stop asking or
        ''' UpgradeDB fails, and in that case it returns UpgradeDb.
        ''' </summary>
        Private Function OnConnectingToDb(Connection As IConn, Upgrade As Boolean, DbName As String, Version As Decimal) As Common.DbConnectResult
            Dim Result As Common.DbConnectResult = Common.DbConnectResult.OK
            RaiseEvent ConnectingToDb(Connection, Result)
            If Upgrade AndAlso Result = Common.DbConnectResult.UpgradeDb Then
                If Not UpgradeDB(Connection, DbName, Version) Then Return Result
                ' The second round passes SupportedDBVersion, because the upgrade just committed
                ' has brought the schema to that version.
                Return OnConnectingToDb(Connection, Upgrade, DbName, SupportedDBVersion)
            End If
            Return Result
        End Function
        Public Function ConnectDb(Connection As Common.DbConfig, Upgrade As Boolean) As Common.DbConnectResult
            Return ConnectDb(Connection, Upgrade, GlobalCompoments.Preferences)
        End Function
        ''' <summary>
        ''' Outcomes: GeneralFail when the connection won't open, ApplicationError when no version
        ''' is found, UpgradeApplication when the database is newer than this code, and UpgradeDb
        ''' when it is older and can't be upgraded. Otherwise the event handlers decide the result.
        ''' </summary>
        Public Function ConnectDb(Connection As Common.DbConfig, Upgrade As Boolean, Preferences As AppPreferences, Optional MaxPoolSize As Integer? = Nothing) As Common.DbConnectResult
            Dim SQLConnection As New CnnSQLServer(Connection.InstanceName, Not Connection.AuthSQL) With {.MaxPoolSize = MaxPoolSize}
            Dim DbVersion As Decimal

            ' Both globals are pointed at the new connection before it opens. ExecStoredProcedure
            ' later builds its own connection from IConn.DefaultConnection's connection string.
            Preferences.CurrentConection = SQLConnection
            IConn.DefaultConnection = SQLConnection
            SQLConnection.UseLocalDB = Connection.LocalDB
            If Not SQLConnection.Open(Connection.DbName, Connection.DbUserName, Connection.DbPassword) Then
                SQLConnection.Dispose()
                Return Common.DbConnectResult.GeneralFail
            End If


            DbVersion = CType(SQLConnection.ExecuteScalar("SELECT ISNULL(Version,  0) FROM Main.DBV WHERE AppID = '02'"), Decimal)
            ' A zero from the '02' row falls back to the row keyed by AikoID, the same AppID that
            ' CreateDataBaseMainTables writes into Main.DBV.
            If DbVersion = 0 Then DbVersion = CType(SQLConnection.ExecuteScalar("SELECT ISNULL(Version,  0) FROM Main.DBV WHERE AppID = '" & AikoID & "'"), Decimal)

            Select Case DbVersion
                Case 0
                    '¡La aplicación ha detectado un error de aplicación! Por favor, póngase en contacto con un administrador de bases de datos.
                    SQLConnection.Dispose()
                    Return Common.DbConnectResult.ApplicationError

                Case Is > SupportedDBVersion
                    '¡Por favor, actualize la aplicación!
                    SQLConnection.Dispose()
                    Return Common.DbConnectResult.UpgradeApplication

                ' Example: a stored version of 1.111 with Upgrade True makes UpgradeDB run only
                ' UpdateTo_1_112, and the connection then goes through the event with
                ' SupportedDBVersion.
                Case Is < SupportedDBVersion
                    '¡Por favor, actualize la base de datos!
                    If Upgrade AndAlso UpgradeDB(SQLConnection, Connection.DbName, DbVersion) Then
                        Return OnConnectingToDb(SQLConnection, Upgrade, Connection.DbName, SupportedDBVersion)
                    Else
                        SQLConnection.Dispose()
                        Return Common.DbConnectResult.UpgradeDb
                    End If

            End Select

            ' Reached only when the stored version equals SupportedDBVersion.
            Return OnConnectingToDb(SQLConnection, Upgrade, Connection.DbName, DbVersion)
        End Function
        ''' <summary>
        ''' Splits a multi-batch script on GO separator lines and runs each non-blank batch with the
        ''' command's current transaction and timeout. The first failing batch stops the run and is
        ''' rethrown with its SQL text, so later batches never execute.
        ''' </summary>
        Public Sub ExecuteScript(CMD As DbCommand, Script As String)
            ' Multiline lets ^ match at every line start. A separator is a line holding only
            ' spaces, GO in any case, spaces, and then CRLF, so words such as GOTO and a final GO
            ' with no trailing CRLF don't split.
            Dim rgx As New Regex("^ *?GO *?\r\n", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
            For Each cmdtext In rgx.Split(Script)
                If cmdtext.Trim(" "c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab) <> String.Empty Then
                    CMD.CommandText = cmdtext
                    Try
                        CMD.ExecuteNonQuery()
                    Catch ex As Exception
                        Throw New InvalidOperationException("Excepción SQL Server para comando " & ControlChars.CrLf & """" & cmdtext & """", ex)
                    End Try
                End If
            Next
        End Sub
        ''' <summary>
        ''' Builds a new database inside one transaction: schema scripts, the Admin user, the
        ''' version row, and then the country, town and tariff reference data. Any exception leaves
        ''' the Using blocks without Commit, so the transaction is disposed uncommitted.
        ''' </summary>
        Public Sub CreateDataBaseMainTables(Cnn As IConn, StatusContol As Control, ProgressBar As ProgressBar)
            If StatusContol IsNot Nothing Then
                StatusContol.Text = "Creando las tablas principales..."
                Application.DoEvents()
            End If

            Using CMD As DbCommand = Cnn.NewCommand
                Using TR As DbTransaction = Cnn.NewTransaction
                    CMD.Transaction = TR
                    CMD.CommandTimeout = UpdateDBTimeOut

                    ' Tables are created before functions and types. CleanUpSchema then runs as a
                    ' single command, so it is not split on GO.
                    ExecuteScript(CMD, My.Resources.CreateDB.CreateMainTables)
                    ExecuteScript(CMD, My.Resources.CreateDB.CreateMainFunctions)
                    ExecuteScript(CMD, My.Resources.CreateDB.CreateMainTypes)

                    CMD.CommandText = My.Resources.CreateDB.CleanUpSchema
                    CMD.ExecuteNonQuery()

                    ' Insertando tabla de usuarios iniciales
                    CMD.CommandText = "INSERT Main.Usuarios (
		                                        ID, Password, Nombre, DNI, Domicilio, CPostal, Poblacion, Provincia, Telefono, Movil, Cargo, email, Empresa, SelectEmpresa, LastConnectionDate, 
		                                        Grupo, Bloqueado, CustomColors, OpenDataFormOnList, TabNavigation, OddRowBackColor, EvenRowBackColor, EditRowBackColor, EditRowBorderStyle, TextBoxBackColor, 
		                                        ReadOnlyBackColor, EditTextBackColor, FavoritesStyle, ChartYears, ChartValue, ChartStyle, Chart3D, ChartRotation, ChartInclination, Barcode, LockOnConnection)
                                        VALUES (N'Admin', 0x663196867C719945C17C0DCC9B2EA964ECE798CBA8803AA982A5EBA1D5D1E75A, N'Administrador del sistema', N'', N'', N'', N'', N'', N'', N'', N'', N'', NULL, 1, GETDATE(),
		                                        NULL, 0, NULL, 0, 1, -983056, -1, 0, 2, -1,    -1120086, -983041, 0, 2, 0, 0, 0, 30, 30, '', 0)"
                    CMD.ExecuteNonQuery()

                    ' Records SupportedDBVersion with three decimals under AikoID. ConnectDb falls
                    ' back to this row when the '02' row yields zero.
                    CMD.CommandText = "INSERT INTO Main.DBV ([Version], Revision, AppID) VALUES (" & DbFieldNumeric.ToSqlString(SupportedDBVersion, 3) & ", '" & Revision & "', '" & AikoID & "')"
                    CMD.ExecuteNonQuery()

                    ' Insertando tabla de paises
                    If StatusContol IsNot Nothing Then
                        StatusContol.Text = "Insertando tabla de paises...."
                        Application.DoEvents()
                    End If

                    ' Each line holds tab-separated ID, name and the europa value, and a line with
                    ' fewer than three fields throws.
                    Dim DBLines As String() = My.Resources.CreateDB.paises.Split(ControlChars.CrLf)
                    Dim i As Integer = 0, CmdTexts As New List(Of String)
                    If ProgressBar IsNot Nothing Then
                        ProgressBar.Value = 0
                        ProgressBar.Maximum = DBLines.Length
                    End If
                    For m As Integer = 0 To DBLines.Length - 1
                        Dim Fields As String() = DBLines(m).Split(vbTab)
                        ' Rows become numbered parameters rather than literal SQL. Batches of 100
                        ' rows with 3 parameters give 300 parameters per INSERT, well under SQL
                        ' Server's limit of 2100 per request.
                        CmdTexts.Add(String.Format("(@Var_A_{0}, @Var_B_{1},@Var_C_{2})", i.ToString, i.ToString, i.ToString))
                        CMD.Parameters.Add(New SqlParameter("@Var_A_" & i.ToString, Fields(0)))
                        CMD.Parameters.Add(New SqlParameter("@Var_B_" & i.ToString, Fields(1)))
                        CMD.Parameters.Add(New SqlParameter("@Var_C_" & i.ToString, Fields(2)))
                        i += 1
                        ' The last line always flushes. Split returns at least one element, so i,
                        ' the parameters and CmdTexts are empty again before the towns loop reuses
                        ' them.
                        If i >= 100 OrElse m = DBLines.Length - 1 Then
                            CMD.CommandText = "INSERT INTO Main.Paises (ID, Nombre,europa) VALUES " & String.Join(", ", CmdTexts.ToArray)
                            CMD.ExecuteNonQuery()
                            i = 0
                            CMD.Parameters.Clear()
                            CmdTexts.Clear()
                            If ProgressBar IsNot Nothing Then ProgressBar.Value = System.Math.Min(m, ProgressBar.Maximum)
                            Application.DoEvents()
                        End If
                    Next

                    ' Insertando tabla de poblaciones
                    If StatusContol IsNot Nothing Then
                        StatusContol.Text = "Insertando tabla de poblaciones...."
                        Application.DoEvents()
                    End If

                    DBLines = My.Resources.CreateDB.Poblaciones.Split(ControlChars.CrLf)
                    If ProgressBar IsNot Nothing Then
                        ProgressBar.Value = 0
                        ProgressBar.Maximum = DBLines.Length
                    End If
                    For m As Integer = 0 To DBLines.Length - 1
                        Dim Fields As String() = DBLines(m).Split(vbTab)
                        CmdTexts.Add(String.Format("(@Var_A_{0}, @Var_B_{1}, @Var_C_{2}, @Var_D_{3}, 'ES')", i.ToString, i.ToString, i.ToString, i.ToString))
                        CMD.Parameters.Add(New SqlParameter("@Var_A_" & i.ToString, (m + 1).ToString.PadLeft(6, "0"c)))
                        CMD.Parameters.Add(New SqlParameter("@Var_B_" & i.ToString, Fields(0)))
                        CMD.Parameters.Add(New SqlParameter("@Var_C_" & i.ToString, Fields(1)))
                        CMD.Parameters.Add(New SqlParameter("@Var_D_" & i.ToString, Fields(2)))
                        i += 1
                        ' Batches of 200 rows with 4 parameters give 800 parameters. With 450
                        ' lines, INSERTs run at m = 199, 399 and 449, and the last one carries 50
                        ' rows.
                        If i >= 200 OrElse m = DBLines.Length - 1 Then
                            CMD.CommandText = "INSERT INTO Main.Poblaciones (ID, CP, Poblacion, Provincia, Pais) VALUES " & String.Join(", ", CmdTexts.ToArray)
                            CMD.ExecuteNonQuery()
                            i = 0
                            CMD.Parameters.Clear()
                            CmdTexts.Clear()
                            If ProgressBar IsNot Nothing Then ProgressBar.Value = System.Math.Min(m, ProgressBar.Maximum)
                            Application.DoEvents()
                        End If
                    Next

                    ' Insertando tabla de aranceles 
                    If StatusContol IsNot Nothing Then
                        StatusContol.Text = "Insertando tabla de aranceles...."
                        Application.DoEvents()
                    End If

                    ' The tariff resource is split on CRLF GO CRLF and each piece runs as one
                    ' command. Unlike ExecuteScript, blank pieces are not skipped and spaces
                    ' around GO are not allowed.
                    DBLines = My.Resources.CreateDB.InsertAranceles.Split(ControlChars.CrLf & "GO" & ControlChars.CrLf)
                    If ProgressBar IsNot Nothing Then
                        ProgressBar.Value = 0
                        ProgressBar.Maximum = DBLines.Length
                    End If
                    For m As Integer = 0 To DBLines.Length - 1
                        CMD.CommandText = DBLines(m)
                        CMD.ExecuteNonQuery()
                        If ProgressBar IsNot Nothing Then ProgressBar.Value = System.Math.Min(m, ProgressBar.Maximum)
                        Application.DoEvents()
                    Next

                    ' Handlers receive the same command and open transaction, so their extra
                    ' tables commit or vanish together with the base schema.
                    RaiseEvent CreateMainTables(CMD, StatusContol, ProgressBar)

                    TR.Commit()
                End Using
            End Using
        End Sub
        ''' <summary>
        ''' Wraps a database name in brackets and doubles any ], so "my]db" becomes [my]]db] and
        ''' Nothing becomes [].
        ''' </summary>
        Private Function QuoteDbName(Name As String) As String
            Return "[" & If(Name, String.Empty).Replace("]", "]]") & "]"
        End Function
        ''' <summary>
        ''' Returns True only after the version row is updated and committed. Single-user mode is
        ''' always switched back to multi-user afterwards, and if that fails the method throws
        ''' instead of returning.
        ''' </summary>
        Private Function UpgradeDB(CNN As IConn, DbName As String, Version As Decimal) As Boolean
            Dim CMD As DbCommand = CNN.NewCommand

            UpgradeDB = True
            CMD.CommandTimeout = UpdateDBTimeOut

            ' Other sessions' open transactions are rolled back after 5 seconds and they are
            ' disconnected. This runs outside any transaction, and if it fails the method returns
            ' False without touching the database.
            CMD.CommandText = "ALTER DATABASE " & QuoteDbName(DbName) & " SET SINGLE_USER WITH ROLLBACK AFTER 5 SECONDS"
            Try
                CMD.ExecuteNonQuery()
            Catch ex As Exception
                CNN.LastErrorMsg = ex
                CMD.Dispose()
                Return False
            End Try

            Try
                CMD.Transaction = CNN.NewTransaction

                Dim Empresas As String() = CNN.ExecuteReadToArray("SELECT ID FROM Main.Empresas", CMD.Transaction)
                ' A Nothing result is treated as failure, and the connection's last error is
                ' thrown into the catch below.
                If Empresas Is Nothing Then Throw CNN.LastErrorMsg

                ' The steps are cumulative and ordered. A stored 1.110 equals 1.11D, so it skips
                ' 1.110 and runs 1.111 and 1.112, while 1.1 runs all three. A False result stops
                ' the later steps.
                If UpgradeDB AndAlso Version < 1.11D Then UpgradeDB = UpdateTo_1_110(CNN, CMD, Empresas)
                If UpgradeDB AndAlso Version < 1.111D Then UpgradeDB = UpdateTo_1_111(CNN, CMD, Empresas)
                If UpgradeDB AndAlso Version < 1.112D Then UpgradeDB = UpdateTo_1_112(CNN, CMD, Empresas)

                If UpgradeDB Then
                    Dim e As New UpgradeDataBaseEventArgs(CMD, Empresas)

                    RaiseEvent UpgradeDataBase(e)
                    ' A handler setting Cancel skips the version update and Commit, and the method
                    ' returns False.
                    UpgradeDB = Not e.Cancel
                End If

                If UpgradeDB Then
                    ' Both the '02' and AikoID rows receive the new version and Revision, so
                    ' either lookup in ConnectDb sees it.
                    CMD.CommandText = "UPDATE Main.DBV SET Version = " & DbFieldNumeric.ToSqlString(SupportedDBVersion, 3) & ", Revision = '" & Revision & "' WHERE AppID IN ('02', '" & AikoID & "')"
                    CMD.ExecuteNonQuery()
                    CMD.Transaction.Commit()
                End If
            Catch ex As Exception
                ' Records the error and undoes every schema step of this pass, so the stored
                ' version still matches the schema.
                UpgradeDB = False
                CNN.LastErrorMsg = ex
                If CMD.Transaction IsNot Nothing Then CMD.Transaction.Rollback()
            End Try

            Try
                ' Runs whatever happened above, so a failed upgrade doesn't leave the database
                ' locked to one user.
                CMD.CommandText = "ALTER DATABASE " & QuoteDbName(DbName) & " SET MULTI_USER"
                CMD.ExecuteNonQuery()
            Catch ex As Exception
                CMD.Dispose()
                Throw New Exception("No se ha podido reestablecer la base de datos como Multi-Usuario. Contacte con un administrador de bases de datos!", ex)
            End Try


            CMD.Dispose()
        End Function
        ''' <summary>
        ''' For each company schema EMP{id}, adds ImageFormat and the PedidosCliente invoice link,
        ''' then gives Main.Empresas DefaultImageFormat. All of it runs on CMD's transaction, and a
        ''' failure surfaces as an exception from ExecuteScript.
        ''' </summary>
        Private Function UpdateTo_1_110(CNN As IConn, CMD As DbCommand, Empresas As String()) As Boolean
            For Each emp In Empresas
                ' Adding the column as nullable, filling it with 0 and then making it NOT NULL
                ' lets the new column be required on tables that already have rows.
                ExecuteScript(CMD, String.Format("ALTER TABLE EMP{0}.Imagenes ADD ImageFormat TinyInt NULL", emp))
                ExecuteScript(CMD, String.Format("UPDATE EMP{0}.Imagenes SET ImageFormat = 0", emp))
                ExecuteScript(CMD, String.Format("ALTER TABLE EMP{0}.Imagenes ALTER COLUMN ImageFormat TinyInt NOT NULL", emp))
                ' The company ID is part of the constraint name, so each schema's foreign key gets
                ' a distinct name. Deleting an invoice clears the link instead of the order.
                ExecuteScript(CMD, String.Format("ALTER TABLE EMP{0}.PedidosCliente 
                                        ADD FacturaVinculada nchar(10) NULL
	                                        CONSTRAINT FK_EMP{1}_PedCli_FacturaVinculada
	                                        FOREIGN KEY REFERENCES EMP{2}.FacturasVenta(ID)
	                                        ON DELETE SET NULL", emp, emp, emp))
            Next

            ExecuteScript(CMD, "ALTER TABLE Main.Empresas ADD DefaultImageFormat TinyInt NULL")
            ExecuteScript(CMD, "UPDATE Main.Empresas SET DefaultImageFormat = 0")
            ExecuteScript(CMD, "ALTER TABLE Main.Empresas ALTER COLUMN DefaultImageFormat TinyInt Not NULL")

            Return True
        End Function
        Private Function UpdateTo_1_111(CNN As IConn, CMD As DbCommand, Empresas As String()) As Boolean
            For Each emp In Empresas
                ' The resource script uses CODEMP as the schema placeholder. It is replaced with
                ' EMP plus the company ID and run once per company.
                ExecuteScript(CMD, My.Resources.DBUpdates.Update_1_111.Replace("CODEMP", "EMP" & emp))
            Next

            Return True
        End Function
        Private Function UpdateTo_1_112(CNN As IConn, CMD As DbCommand, Empresas As String()) As Boolean
            ' Same nullable, fill and NOT NULL sequence, applied only to Main.Empresas.
            ExecuteScript(CMD, "ALTER TABLE Main.Empresas ADD BloqueCambioArticuloTickets bit NULL")
            ExecuteScript(CMD, "UPDATE Main.Empresas SET BloqueCambioArticuloTickets = 0")
            ExecuteScript(CMD, "ALTER TABLE Main.Empresas ALTER COLUMN BloqueCambioArticuloTickets bit Not NULL")

            Return True
        End Function

        Public Const AikoID As String = "1003563987"
        Public Const Revision As String = "20250315"
        ''' <summary>
        ''' ConnectDb compares the stored version with this value, and both the creation and upgrade
        ''' paths write it. Each value below it needs a matching UpdateTo step in UpgradeDB.
        ''' </summary>
        Public Const SupportedDBVersion As Decimal = 1.112D

        Friend Const RinjdaelPassword1 As String = "<RIJNDAEL_PASSWORD_1>"
        Friend Const RinjdaelPassword2 As String = "<RIJNDAEL_PASSWORD_2>"

        ''' <summary>
        ''' Seconds of CommandTimeout for the creation and upgrade commands.
        ''' </summary>
        Public Const UpdateDBTimeOut As Integer = 600

        ''' <summary>
        ''' Holds the progress object of the latest ExecStoredProcedure call, so UpdateInfo, which
        ''' only receives the event arguments, can report into it.
        ''' </summary>
        Private SharedPA As Pribeza.Threading.ProgressArguments


        ''' <summary>
        ''' Parameters(0) is the procedure name and Parameters(1) a List(Of SqlParameter). Success
        ''' leaves PA.Result as Nothing. Otherwise it holds the first server error or the exception
        ''' raised, and in that case the transaction is not committed.
        ''' </summary>
        Public Sub ExecStoredProcedure(ByVal Parameters As Object(), ByVal PA As Pribeza.Threading.ProgressArguments)
            Dim Statement As String, Params As List(Of SqlParameter)
            Statement = CStr(Parameters(0))
            Params = CType(Parameters(1), List(Of SqlParameter))

            PA.UpdateInfo("Conectando con la base de datos....")
            PA.Result = Nothing
            PA.UpdateProgress(0UI, 100UI)

            SharedPA = PA
            Try
                ' With FireInfoMessageEventOnUserErrors set, server errors of severity 16 or lower
                ' arrive as InfoMessage events instead of exceptions, so UpdateInfo must record
                ' them in PA.Result.
                Using Cnn As New SqlConnection(Pribeza.Data.IConn.DefaultConnection.ConnectionString) With {.FireInfoMessageEventOnUserErrors = True}
                    AddHandler Cnn.InfoMessage, AddressOf UpdateInfo
                    Cnn.Open()

                    Using CMD As New SqlCommand(Statement, Cnn)
                        Using Tr As SqlTransaction = Cnn.BeginTransaction(IsolationLevel.Serializable)
                            CMD.Transaction = Tr
                            ' Zero means no timeout, so long procedures are not cut off by the
                            ' client.
                            CMD.CommandTimeout = 0 ' Setting unlimited execution time!
                            CMD.CommandType = CommandType.StoredProcedure
                            CMD.Parameters.AddRange(Params.ToArray)
                            CMD.ExecuteNonQuery()
                            ' A transaction already ended on the server, for example rolled back
                            ' inside the procedure, reports no Connection, so Commit is skipped.
                            If PA.Result Is Nothing AndAlso CMD.Transaction IsNot Nothing AndAlso CMD.Transaction.Connection IsNot Nothing Then
                                CMD.Transaction.Commit()
                            End If
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                PA.Result = ex
            End Try
        End Sub
        ''' <summary>
        ''' Severities above 10 are errors, and only the first one is kept as the result. A message
        ''' with number 50000 and state 20 carries progress: "45Procesando" reports 45 with the text
        ''' "Procesando".
        ''' </summary>
        Private Sub UpdateInfo(sender As Object, e As SqlInfoMessageEventArgs)
            For Each InfoMsg As SqlError In e.Errors
                If InfoMsg.Class > 10 Then
                    If SharedPA.Result Is Nothing Then SharedPA.Result = New InvalidOperationException(InfoMsg.Message)
                ElseIf InfoMsg.Number = 50000 AndAlso InfoMsg.State = 20 Then
                    Dim Percent As String = String.Empty
                    For Each c In InfoMsg.Message
                        If Not Char.IsDigit(c) Then Exit For
                        Percent &= c
                    Next

                    SharedPA.UpdateInfo(InfoMsg.Message.Substring(Percent.Length))
                    SharedPA.UpdateProgress(CUInt(Percent))
                End If
            Next
        End Sub

        ''' <summary>
        ''' Encrypts with the two module password constants and returns Base64. DecryptText reverses
        ''' this for text produced with the same constants.
        ''' </summary>
        Public Function EncryptText(Source As String) As String
            Return Convert.ToBase64String(Pribeza.IO.Encription.Rijndael.Rijndael.EncryptToBytes(Source, RinjdaelPassword1, RinjdaelPassword2))
        End Function
        ''' <summary>
        ''' Input that isn't valid Base64 makes Convert.FromBase64String throw FormatException
        ''' before any decryption.
        ''' </summary>
        Public Function DecryptText(Source As String) As String
            Return Pribeza.IO.Encription.Rijndael.Rijndael.DecryptBytes(Convert.FromBase64String(Source), RinjdaelPassword1, RinjdaelPassword2)
        End Function
    End Module
End Namespace
