Imports System.Data.SqlClient
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Maestros.Otros

Namespace Herramientas.Dialogos
''' <summary>
''' Picks the Excel file to import and the profile that says which sheet column (A, B...) holds
''' each field. Profiles of one type live in Main.PerfilesExcel, their columns in
''' Main.DetallePerfilesExcel; accepting saves the chosen or newly named profile with the columns
''' shown, so CmbPerfil.IdValue always names a stored profile afterwards.
''' </summary>
Public Class DlgConfigExcelImport
    Inherits System.Windows.Forms.Form

    Friend WithEvents CmbPerfil As Pribeza.WinForms.ComboBox
    Friend WithEvents TxtArchivo As System.Windows.Forms.TextBox
    Friend WithEvents BtnArchivo As System.Windows.Forms.Button
    Friend WithEvents DgvRelacion As Pribeza.WinForms.DGV
    Friend WithEvents ClDestino As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClOrigen As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button

    ''' <summary>
    ''' Chooses the fixed fields in the constructor, filters the profiles CargaPerfiles lists, and
    ''' is stored as TipoPerfil on every new profile GuardaPerfil inserts.
    ''' </summary>
    Private ReadOnly Tipo As TipoPerfilesExcel
    ''' <summary>
    ''' Fields the import reads, and those of them it cannot do without.
    ''' </summary>
    Private ReadOnly Destinos As String()
    Private ReadOnly Obligatorios As String()

    Public Sub New(ByVal Tipo As TipoPerfilesExcel)
        Me.Tipo = Tipo
        ' Only the tariff import has fixed fields, five of them with Articulo and PVP required.
        ' Any other type gets empty arrays, so the grid becomes a free list of rows the user adds
        ' and nothing is required.
        Select Case Tipo
            Case TipoPerfilesExcel.ImportarTarifas
                Destinos = {"Articulo", "Variante", "UdMedida", "PVP", "DTO"}
                Obligatorios = {"Articulo", "PVP"}
            Case Else
                Destinos = {}
                Obligatorios = {}
        End Select

        CmbPerfil = New Pribeza.WinForms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown, .Dock = DockStyle.Fill}
        TxtArchivo = New System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill}
        BtnArchivo = New System.Windows.Forms.Button With {.Text = "...", .Width = 30}
        ' With fixed fields the field names cannot be edited, so each grid row keeps the field it
        ' was built for.
        ClDestino = New Pribeza.WinForms.DGVTextBoxColumn With {.Name = "ClDestino", .ColumnTitle = "Campo", .ReadOnly = Destinos.Length > 0, .Width = 200}
        ClOrigen = New Pribeza.WinForms.DGVTextBoxColumn With {.Name = "ClOrigen", .ColumnTitle = "Columna Excel", .Width = 120,
                                                              .CharacterCasing = CharacterCasing.Upper}
        ' The user can add rows only when there are no fixed fields; otherwise the grid holds
        ' exactly one row per entry in Destinos.
        DgvRelacion = New Pribeza.WinForms.DGV With {.Dock = DockStyle.Fill, .AllowUserToAddRows = Destinos.Length = 0}
        DgvRelacion.Columns.Add(ClDestino)
        DgvRelacion.Columns.Add(ClOrigen)
        BtnAceptar = New System.Windows.Forms.Button With {.Text = "Aceptar"}
        BtnCancelar = New System.Windows.Forms.Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

        Dim Tabla As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .RowCount = 4}
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.Controls.Add(New System.Windows.Forms.Label With {.Text = "Perfil:", .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, 0)
        Tabla.Controls.Add(CmbPerfil, 1, 0)
        Tabla.Controls.Add(New System.Windows.Forms.Label With {.Text = "Archivo:", .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, 1)
        Tabla.Controls.Add(TxtArchivo, 1, 1)
        Tabla.Controls.Add(BtnArchivo, 2, 1)
        Tabla.Controls.Add(DgvRelacion, 0, 2)
        Tabla.SetColumnSpan(DgvRelacion, 3)
        Dim Botones As New FlowLayoutPanel With {.FlowDirection = FlowDirection.RightToLeft, .Dock = DockStyle.Fill, .AutoSize = True}
        Botones.Controls.Add(BtnCancelar)
        Botones.Controls.Add(BtnAceptar)
        Tabla.Controls.Add(Botones, 0, 3)
        Tabla.SetColumnSpan(Botones, 3)
        Me.Controls.Add(Tabla)

        Me.Text = "Importación de Excel"
        Me.ClientSize = New System.Drawing.Size(480, 360)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.AcceptButton = BtnAceptar
        Me.CancelButton = BtnCancelar

        ' CargaPerfiles has to fill the items before IdValue is set, or the remembered profile
        ' could not be found among them.
        CargaPerfiles()
        ' The tariff import remembers the last profile it used.
        If Tipo = TipoPerfilesExcel.ImportarTarifas Then CmbPerfil.IdValue = Config.Config.UltimoPerfilExcelTarifas
        ' Called directly so the grid is filled even when no profile is selected, in which case it
        ' lists the fields with blank columns.
        CargaRelacion()
    End Sub

    Private ReadOnly Property Conexion As Pribeza.Data.CnnSQLServer
        Get
            ' Read on every use, so each query runs on whatever connection the preferences hold at
            ' that moment.
            Return FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection
        End Get
    End Property

    Private Sub CargaPerfiles()
        CmbPerfil.Items.Clear()
        ' Only profiles of this dialog's type, sorted by name; a null table means the read failed
        ' and the combo stays empty.
        Using Dt As System.Data.DataTable = Conexion.ExecuteReadToTable("SELECT ID, Nombre FROM Main.PerfilesExcel WHERE TipoPerfil = @Tipo ORDER BY Nombre",
                                                                        New SqlParameter("@Tipo", CInt(Tipo)))
            If Dt Is Nothing Then Tools.Tools.ShowDbErrorMessage() : Exit Sub
            For Each Row As DataRow In Dt.Rows
                ' The ID is trimmed before becoming the item's id, so the IdValue comparisons
                ' elsewhere work on the bare code.
                CmbPerfil.Items.Add(New Pribeza.WinForms.ExtendedComboItem(CStr(Row("Nombre")), CStr(Row("ID")).Trim))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Shows the fields with the columns the selected profile gives them; with no profile, the
    ''' fields with no column.
    ''' </summary>
    Private Sub CargaRelacion()
        Dim Columnas As New Dictionary(Of String, String)
        ' IdValue is empty when nothing is chosen or the typed text names no stored profile; the
        ' fields then show no column.
        If CmbPerfil.IdValue <> "" Then
            Using Dt As System.Data.DataTable = Conexion.ExecuteReadToTable("SELECT Origen, Destino FROM Main.DetallePerfilesExcel WHERE Perfil = @Perfil ORDER BY SortIndex",
                                                                            New SqlParameter("@Perfil", CmbPerfil.IdValue))
                If Dt Is Nothing Then Tools.Tools.ShowDbErrorMessage() : Exit Sub
                For Each Row As DataRow In Dt.Rows
                    ' A later detail row for the same field overwrites an earlier one, and a null
                    ' column becomes an empty string.
                    Columnas(CStr(Row("Destino"))) = If(IsDBNull(Row("Origen")), "", CStr(Row("Origen")))
                Next
            End Using
        End If
        DgvRelacion.Rows.Clear()
        For Each Destino As String In Destinos
            ' For a fixed type, stored fields that are not in Destinos are not shown, and so are
            ' dropped on the next save.
            DgvRelacion.Rows.Add(Destino, If(Columnas.ContainsKey(Destino), Columnas(Destino), ""))
        Next
        ' A type with no fixed fields shows whatever the profile holds.
        If Destinos.Length = 0 Then
            For Each Destino As String In Columnas.Keys
                DgvRelacion.Rows.Add(Destino, Columnas(Destino))
            Next
        End If
    End Sub

    Private Sub CmbPerfil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPerfil.SelectedIndexChanged
        CargaRelacion()
    End Sub

    Private Sub BtnArchivo_Click(sender As Object, e As EventArgs) Handles BtnArchivo.Click
        Using Chooser As New OpenFileDialog
            Chooser.Title = "Archivo de Excel a importar"
            Chooser.Filter = "Libros de Excel|*.xlsx;*.xls|Todos los archivos|*.*"
            Chooser.CheckFileExists = True
            If Chooser.ShowDialog(Me) = DialogResult.OK Then TxtArchivo.Text = Chooser.FileName
        End Using
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        ' Also rejects an empty box, since File.Exists returns False for it.
        If Not IO.File.Exists(TxtArchivo.Text) Then
            MessageBox.Show("Debe indicar un archivo de Excel existente.", "Importación de Excel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A typed name that matches no profile is allowed here; GuardaPerfil creates it as a new
        ' profile.
        If CmbPerfil.IdValue = "" AndAlso CmbPerfil.Text.Trim = "" Then
            MessageBox.Show("Debe elegir un perfil o escribir el nombre de uno nuevo.", "Importación de Excel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        For Each vRow As Pribeza.WinForms.DGVRow In DgvRelacion.Rows
            If vRow.IsNewRow Then Continue For
            Dim Destino As String = CStr(vRow.Cells(ClDestino).DataValue)
            Dim Origen As String = If(CStr(vRow.Cells(ClOrigen).DataValue), "").Trim
            ' Accepts one to three letters, such as "B" or "AB"; "A1" or "1" stop the save.
            ' Letters are already upper case because ClOrigen forces it.
            If Origen <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(Origen, "^[A-Z]{1,3}$") Then
                MessageBox.Show(String.Format("La columna ""{0}"" del campo {1} no es una columna de Excel.", Origen, Destino), "Importación de Excel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' A blank column is allowed except for required fields; for types with no required
            ' fields every column may be blank.
            If Origen = "" AndAlso Obligatorios.Contains(Destino) Then
                MessageBox.Show(String.Format("Debe indicar la columna del campo {0}.", Destino), "Importación de Excel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next
        ' Nothing is written until every row has passed the checks above.
        If Not GuardaPerfil() Then Tools.Tools.ShowDbErrorMessage() : Exit Sub
        ' Setting DialogResult closes the modal dialog with OK.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Stores the profile (a new one under the typed name, with the next free three-digit code)
    ''' and replaces its columns with those in the grid.
    ''' </summary>
    Private Function GuardaPerfil() As Boolean
        ' Every write shares one transaction. Each Return False leaves the Using without Commit,
        ' so disposing the transaction rolls back the profile insert and any deletes or inserts
        ' made so far.
        Using Tran As SqlTransaction = Conexion.NewTransaction
            Dim IdPerfil As String = CmbPerfil.IdValue
            If IdPerfil = "" Then
                Dim Nombre As String = CmbPerfil.Text.Trim
                ' The code is numbered across profiles of all types and counts only IDs made
                ' purely of digits. With "001", "007" and "ABC" the maximum is 7, giving 8; with
                ' no numeric ID it gives 1.
                Dim Siguiente As Object = Conexion.ExecuteScalar("SELECT ISNULL(MAX(CAST(ID AS int)), 0) + 1 FROM Main.PerfilesExcel WHERE ID NOT LIKE N'%[^0-9]%'", Tran)
                If Siguiente Is Nothing Then Return False
                ' Pads to three digits, so 8 becomes "008"; 1000 and above give four digits.
                IdPerfil = CInt(Siguiente).ToString("000")
                If Not Conexion.ExecuteNonQuery("INSERT INTO Main.PerfilesExcel (ID, Nombre, TipoPerfil) VALUES (@ID, @Nombre, @Tipo)", Tran,
                                                New SqlParameter("@ID", IdPerfil), New SqlParameter("@Nombre", Nombre), New SqlParameter("@Tipo", CInt(Tipo))) Then Return False
                ' The item is added before the selection below, so setting IdValue to the new code
                ' can find it.
                CmbPerfil.Items.Add(New Pribeza.WinForms.ExtendedComboItem(Nombre, IdPerfil))
            End If
            ' The profile's old columns are all deleted and the grid's rows reinserted, so fields
            ' left blank lose any column they had.
            If Not Conexion.ExecuteNonQuery("DELETE FROM Main.DetallePerfilesExcel WHERE Perfil = @Perfil", Tran, New SqlParameter("@Perfil", IdPerfil)) Then Return False
            ' Counts only the stored rows, so SortIndex runs from 1 to n with no gaps.
            ' CargaRelacion reads the rows back in that order.
            Dim Orden As Integer = 0
            For Each vRow As Pribeza.WinForms.DGVRow In DgvRelacion.Rows
                If vRow.IsNewRow Then Continue For
                Dim Origen As String = If(CStr(vRow.Cells(ClOrigen).DataValue), "").Trim
                ' Blank columns are not stored; CargaRelacion shows those fields blank again.
                If Origen = "" Then Continue For
                Orden += 1
                Using Detalle As New DetallePerfilesExcel
                    Detalle.ID = "."
                    Detalle.Perfil = IdPerfil
                    Detalle.SortIndex = Orden
                    Detalle.Origen = Origen
                    Detalle.Destino = CStr(vRow.Cells(ClDestino).DataValue)
                    If Not Detalle.Update(Tran) Then Return False
                End Using
            Next
            ' Commit is reached only if every insert succeeded, and only after it are the saved
            ' rows permanent.
            Tran.Commit()
            ' Selecting it without reloading the grid from the database: the rows shown are
            ' the ones just saved.
            RemoveHandler CmbPerfil.SelectedIndexChanged, AddressOf CmbPerfil_SelectedIndexChanged
            ' The new or existing code becomes the selection, which the caller can read after OK.
            CmbPerfil.IdValue = IdPerfil
            AddHandler CmbPerfil.SelectedIndexChanged, AddressOf CmbPerfil_SelectedIndexChanged
        End Using
        Return True
    End Function

End Class
End Namespace
