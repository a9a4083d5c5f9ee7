Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Otros

Namespace Cache.Plantillas
''' <summary>
''' Plantillas de impresión de la empresa (tabla Plantillas): el contenido .rpt de cada plantilla se
''' guarda una vez en un archivo temporal, que se vuelve a escribir sólo si la fila ha cambiado
''' (columna Version), y cada petición recibe un ReportDocument nuevo cargado de ese archivo.
''' También da las plantillas e impresoras que la tabla Series asigna a cada tipo de documento.
''' </summary>
Public NotInheritable Class CachePlantillas

    Private Class PlantillaEnCache
        Public Version As String
        Public Archivo As String
        Public Nombre As String
        Public Tipo As Integer
    End Class

    Private Shared ReadOnly Cache As New Dictionary(Of String, PlantillaEnCache)(StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly Bloqueo As New Object

    Private Sub New()
    End Sub

#Region " Plantillas "

    ''' <summary>
    ''' Devuelve un informe cargado con la plantilla indicada, o Nothing si el ID está vacío, la
    ''' plantilla no existe o no se ha podido leer (el error se muestra al usuario).
    ''' </summary>
    Public Shared Function GetPlantilla(ByVal ID As String) As ReportDocument
        If String.IsNullOrEmpty(ID) Then Return Nothing
        Dim Item As PlantillaEnCache = GetItem(ID.Trim)
        If Item Is Nothing Then Return Nothing
        Dim Report As New ReportDocument
        Try
            Report.Load(Item.Archivo)
        Catch ex As Exception
            Report.Dispose()
            MessageBox.Show("No se ha podido cargar la plantilla " & Item.Nombre & ":" & vbCrLf & ex.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End Try
        Report.SummaryInfo.ReportTitle = Item.Nombre
        Return Report
    End Function

    ''' <summary>
    ''' Nombre de la plantilla, o una cadena vacía si no existe.
    ''' </summary>
    Friend Shared Function GetNombre(ByVal ID As String) As String
        If String.IsNullOrEmpty(ID) Then Return String.Empty
        Dim Item As PlantillaEnCache = GetItem(ID.Trim)
        Return If(Item Is Nothing, String.Empty, Item.Nombre)
    End Function

    Private Shared Function GetItem(ByVal ID As String) As PlantillaEnCache
        Dim Conn = Preferences.CurrentConection
        Dim Version As Object = Conn.ExecuteScalar(String.Format("SELECT Version FROM {0}.Plantillas WHERE ID = @ID", Preferences.CurrentSchema), New SqlParameter("@ID", ID))
        ' No row (or a failed read) gives Nothing: the template is not available.
        If Version Is Nothing OrElse IsDBNull(Version) Then Return Nothing
        Dim Clave As String = If(TypeOf Version Is Byte(), BitConverter.ToString(DirectCast(Version, Byte())), Version.ToString)
        SyncLock Bloqueo
            Dim Item As PlantillaEnCache = Nothing
            If Cache.TryGetValue(ID, Item) AndAlso Item.Version = Clave AndAlso IO.File.Exists(Item.Archivo) Then Return Item
            Using Tabla As System.Data.DataTable = Conn.ExecuteReadToTable(String.Format("SELECT ID, Nombre, Tipo, Content FROM {0}.Plantillas WHERE ID = @ID", Preferences.CurrentSchema), New SqlParameter("@ID", ID))
                If Tabla Is Nothing OrElse Tabla.Rows.Count = 0 Then Return Nothing
                Dim Row As DataRow = Tabla.Rows(0)
                If IsDBNull(Row("Content")) Then
                    MessageBox.Show("La plantilla " & Row("Nombre").ToString & " no tiene contenido.", "Plantilla vacía", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
                If Item IsNot Nothing Then
                    Try
                        IO.File.Delete(Item.Archivo)
                    Catch
                    End Try
                End If
                Item = New PlantillaEnCache With {.Version = Clave, .Nombre = Row("Nombre").ToString, .Tipo = CInt(Row("Tipo"))}
                Item.Archivo = IO.Path.Combine(IO.Path.GetTempPath(), "FENLEREN_Plantilla_" & Guid.NewGuid.ToString("N") & ".rpt")
                IO.File.WriteAllBytes(Item.Archivo, DirectCast(Row("Content"), Byte()))
                Cache(ID) = Item
                Return Item
            End Using
        End SyncLock
    End Function

    ''' <summary>
    ''' Plantillas del tipo indicado: ID y nombre, por ID.
    ''' </summary>
    Friend Shared Function GetPlantillas(ByVal Tipo As TipoPlantillas) As List(Of KeyValuePair(Of String, String))
        Dim Lista As New List(Of KeyValuePair(Of String, String))
        Using DR As DbDataReader = Preferences.CurrentConection.ExecuteRead(String.Format("SELECT ID, Nombre FROM {0}.Plantillas WHERE Tipo = @Tipo ORDER BY ID", Preferences.CurrentSchema), New SqlParameter("@Tipo", CInt(Tipo)))
            If DR Is Nothing Then Return Lista
            While DR.Read
                Lista.Add(New KeyValuePair(Of String, String)(DR("ID").ToString.Trim, DR("Nombre").ToString))
            End While
        End Using
        Return Lista
    End Function

    ''' <summary>
    ''' Pone en el desplegable de cada botón una entrada por plantilla del tipo (Text = nombre,
    ''' Tag = ID de la plantilla), que los formularios leen en DropDownItemClicked.
    ''' </summary>
    Public Shared Sub TemplateToToolStrip(ByVal Tipo As TipoPlantillas, ByVal ParamArray Botones As ToolStripDropDownItem())
        Dim Lista = GetPlantillas(Tipo)
        For Each Boton As ToolStripDropDownItem In Botones
            If Boton Is Nothing Then Continue For
            Boton.DropDownItems.Clear()
            For Each P In Lista
                Dim Item As New ToolStripMenuItem(P.Value) With {.Tag = P.Key, .ToolTipText = "Plantilla " & P.Key}
                Boton.DropDownItems.Add(Item)
            Next
        Next
    End Sub

#End Region

#Region " Series: plantilla e impresora por tipo de documento "

    ''' <summary>
    ''' Sufijo de las columnas Plantilla_X / Impresora_X de la tabla Series para cada tipo de
    ''' documento (los que FrmSeries configura), o Nothing.
    ''' </summary>
    Friend Shared Function SufijoSerie(ByVal Tipo As TipoPlantillas) As String
        Select Case Tipo
            Case TipoPlantillas.Ticket : Return "Tickets"
            Case TipoPlantillas.TicketA4 : Return "TicketA4"
            Case TipoPlantillas.TicketRegalo : Return "Regalo"
            Case TipoPlantillas.Vale : Return "Vales"
            Case TipoPlantillas.Reserva : Return "Reservas"
            Case TipoPlantillas.PresupuestoDeVenta : Return "Presupuestos"
            Case TipoPlantillas.PedidoDeCliente : Return "PedCli"
            Case TipoPlantillas.AlbaranDeVenta : Return "AlbVenta"
            Case TipoPlantillas.FacturaDeVenta : Return "FactVenta"
            Case TipoPlantillas.PedidoAProveedor : Return "PedProv"
            Case TipoPlantillas.AlbaranDeCompra : Return "AlbCompra"
            Case TipoPlantillas.DevolucionDeCompra : Return "DevProv"
            Case TipoPlantillas.MovimientoDeAlmacen : Return "MovimientoAlmacen"
            Case TipoPlantillas.TraspasoDeAlmacen : Return "TraspasoAlmacen"
            Case TipoPlantillas.CierreCaja : Return "CierreCaja"
            Case TipoPlantillas.CierreCajaA4 : Return "CierreCajaA4"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Valor de la columna Prefijo_Sufijo de la serie del documento: la serie cuyo ID es el del
    ''' documento (o una serie) o, si no, la de ID más largo que empiece el ID del documento.
    ''' </summary>
    Private Shared Function GetValorSerie(ByVal ID As String, ByVal Tipo As TipoPlantillas, ByVal Prefijo As String) As String
        Dim Sufijo As String = SufijoSerie(Tipo)
        ' Gift tickets have their own template but print on the ticket printer (Series has no
        ' Impresora_Regalo).
        If Tipo = TipoPlantillas.TicketRegalo AndAlso Prefijo = "Impresora" Then Sufijo = "Tickets"
        If Sufijo Is Nothing OrElse String.IsNullOrEmpty(ID) Then Return String.Empty
        Dim Columna As String = Prefijo & "_" & Sufijo
        Dim SQL As String = String.Format("SELECT TOP 1 {0} FROM {1}.Series WHERE ID = @ID OR @ID LIKE RTRIM(ID) + '%' ORDER BY CASE WHEN ID = @ID THEN 0 ELSE 1 END, LEN(ID) DESC", Columna, Preferences.CurrentSchema)
        Dim Valor As Object = Preferences.CurrentConection.ExecuteScalar(SQL, New SqlParameter("@ID", ID.Trim))
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return String.Empty
        Return Valor.ToString.Trim
    End Function

    ''' <summary>
    ''' Plantilla que la serie del documento asigna a ese tipo de documento, o una cadena vacía.
    ''' </summary>
    Friend Shared Function GetPlantillaSerie(ByVal ID As String, ByVal Tipo As TipoPlantillas) As String
        Return GetValorSerie(ID, Tipo, "Plantilla")
    End Function

    ''' <summary>
    ''' Impresora que la serie del documento (o la serie dada) asigna al tipo de documento, o
    ''' Nothing si no hay ninguna o no está instalada en este equipo.
    ''' </summary>
    Public Shared Function GetPrinter(ByVal ID As String, ByVal Tipo As TipoPlantillas) As PrinterSettings
        Dim Nombre As String = GetValorSerie(ID, Tipo, "Impresora")
        If Nombre = String.Empty Then Return Nothing
        ' Only an installed printer is given (Mono throws when asked for the settings of another).
        If Not PrinterSettings.InstalledPrinters.Cast(Of String).Contains(Nombre, StringComparer.OrdinalIgnoreCase) Then Return Nothing
        Dim Printer As New PrinterSettings With {.PrinterName = Nombre}
        If Not Printer.IsValid Then Return Nothing
        Return Printer
    End Function

    ''' <summary>
    ''' Pide una impresora al usuario. Devuelve Nothing si cancela.
    ''' </summary>
    Public Shared Function SelectPrinter() As PrinterSettings
        Using Dialog As New PrintDialog With {.UseEXDialog = True, .AllowSomePages = False}
            If Dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
            Return Dialog.PrinterSettings
        End Using
    End Function

#End Region

End Class
End Namespace
