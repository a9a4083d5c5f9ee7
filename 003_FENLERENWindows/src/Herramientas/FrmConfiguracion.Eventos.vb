' Edits the current company's configuration record, held in TEmpresas, and handles the events of
' the controls on the form. The constructor fills the combos, locks the item-code length settings
' once items exist, sets the account field lengths and builds RD, a report definition that
' Cta_Searching reuses as a pop-up account picker filtered by prefix. OnLoad sets TxtID to the
' current company before loading the row. OnDBLoadFields and OnDBSaveFields then move the logo,
' menu colour, certificate and group between the controls and the record. CertContent and
' CertPassword hold the certificate between loading, choosing and saving, and CmdOk rereads the
' company preferences after a successful save.
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports Pribeza
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Validations
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Contabilidad
Imports System.ComponentModel

Namespace Herramientas
Partial Public Class FrmConfiguracion
    Inherits Pribeza.WinForms.DataForm

    Protected Friend WithEvents CheckBox1 As Pribeza.WinForms.CheckBox

    ''' <summary>
    ''' Sets up lookups and the account search definition once, before OnLoad reads the company row.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The designer also runs this constructor, so every database call is placed behind this
        ' check.
        If Not LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            Tools.Tools.VerifyDenied(Me.[GetType]())
            CmbGroups.LoadTable("Main", "Grupos", "Nombre")
            CmbIvaPortes.LoadTable(Preferences.CurrentSchema, "Impuestos", "Nombre")
            ' Once at least one item is stored, the item-code length and the fixed-length option
            ' are locked, so the length cannot change under existing codes.
            If TArticulos.GetCount() > 0 Then
                TxtCdarChars.Enabled = False
                ChkLongitudFijaArticulo.Enabled = False
            End If
            ' Applies the company's current account length to the account fields and to TPgc
            ' before RD is built.
            ConfigureAccountLength(Preferences.CurrentEmpresa.PgcChars)
            ' Cta_Searching reaches the first two filters by position (Fields(0) and Fields(1)),
            ' so these two text filters must stay first and in this order.
            RD = New ReportDefinition(CType(Preferences.CurrentConection, IConn), TPgc.TableName, TPgc.Schema)
            RD.AddTextFilter("Desde Cuenta", SearchCondition.MajorOrEqualThan, "ID")
            RD.AddTextFilter("Hasta Cuenta", SearchCondition.MinorOrEqualThan, "ID")
            ' Lists only accounts whose ID length equals the company's account length. This value
            ' is read once here, and ConfigureAccountLength does not change it later.
            RD.AddNumericFilter("Longitud de cuenta", SearchCondition.Equals, "LEN(ID)").Result = Preferences.CurrentEmpresa.PgcChars
            RD.AddColumn("ID").Title = "Cuenta"
            RD.AddColumn("Nombre").Title = "Descripción"
        End If
    End Sub

    ''' <summary>
    ''' Calls the base OnLoad first, then sets the key field. TxtID is filled and validated before
    ''' LoadDBRow, so the row that is read is the current company's.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If Not Me.DesignMode Then
            TxtID.Text = Preferences.CurrentEmpresa.ID
            TxtID.Validar()
            Me.LoadDBRow()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every account field. A negative padding of -20 draws the error icon over
    ''' the right edge of the text box instead of beside it.
    ''' </summary>
    Private Sub Cta_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtCtaCompras.ValidationFails, TxtCtaIvaCompras.ValidationFails, TxtCtaReqCompras.ValidationFails, TxtCtaVentas.ValidationFails, TxtCtaIvaVentas.ValidationFails, TxtCtaReqVentas.ValidationFails, TxtCtaDtoPpCompras.ValidationFails, TxtCtaRetencionesCompras.ValidationFails, TxtCtaIRPFCompras.ValidationFails, TxtCtaPortesCompras.ValidationFails, TxtCtaDtoPpVentas.ValidationFails, TxtCtaRetencionesVentas.ValidationFails, TxtCtaIRPFVentas.ValidationFails, TxtCtaPortesVentas.ValidationFails, TxtCtaRappelCompras.ValidationFails, TxtCtaSuplidosCompras.ValidationFails, TxtCtaIvaNoDeducible.ValidationFails, TxtCtaRappelVentas.ValidationFails, TxtCtaSuplidosVentas.ValidationFails, TxtCtaAranceles.ValidationFails, TxtCtaRemesas.ValidationFails, TxtCtaVentasRectificativas.ValidationFails, TxtCtaISPCompras.ValidationFails, TxtCtaISPVentas.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "La cuenta contable proporcionada no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Clears the error that Cta_ValidationFails set, once the account field validates.
    ''' </summary>
    Private Sub Cta_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCtaCompras.Validated, TxtCtaIvaCompras.Validated, TxtCtaReqCompras.Validated, TxtCtaVentas.Validated, TxtCtaIvaVentas.Validated, TxtCtaReqVentas.Validated, TxtCtaDtoPpCompras.Validated, TxtCtaRetencionesCompras.Validated, TxtCtaIRPFCompras.Validated, TxtCtaPortesCompras.Validated, TxtCtaDtoPpVentas.Validated, TxtCtaRetencionesVentas.Validated, TxtCtaIRPFVentas.Validated, TxtCtaPortesVentas.Validated, TxtCtaRappelCompras.Validated, TxtCtaSuplidosCompras.Validated, TxtCtaIvaNoDeducible.Validated, TxtCtaRappelVentas.Validated, TxtCtaSuplidosVentas.Validated, TxtCtaAranceles.Validated, TxtCtaRemesas.Validated, TxtCtaVentasRectificativas.Validated, TxtCtaISPCompras.Validated, TxtCtaISPVentas.Validated
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    ''' <summary>
    ''' Clears the errors set by CheckSeries and by the client, payment and rate handlers. Validated
    ''' is raised only when Validating was not cancelled, so a valid series also loses its old error
    ''' here.
    ''' </summary>
    Private Sub TextValidated(ByVal sender As Object, ByVal e As EventArgs) Handles TxtClienteTpv.Validated, TxtSerieTickets.Validated, TxtFPago.Validated, TxtTarifa.Validated, TxtSeriePresupVenta.Validated, TxtSerieAlbCompra.Validated, TxtSeriePedCompra.Validated, TxtSerieDevCompra.Validated, TxtSerieFactVenta.Validated, TxtSerieAlbVenta.Validated, TxtSeriePedVenta.Validated
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    ''' <summary>
    ''' Each of the next three handlers gives its own message with the same icon placement as the
    ''' account fields.
    ''' </summary>
    Private Sub TxtClienteTpv_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtClienteTpv.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "El código de cliente que ha proporcionado no existe en la base de datos")
    End Sub

    Private Sub TxtFPago_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtFPago.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "La forma de pago que ha indicado no existe en la base de datos")
    End Sub

    Private Sub TxtTarifa_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "El código de Tarifa que ha proporcionado no existe en la base de datos")
    End Sub

    ''' <summary>
    ''' ValidateSerie returns False and fills Msg with the reason when the series text is rejected.
    ''' Setting e.Cancel keeps the focus in the field until it is corrected. A valid value is not
    ''' cleared here; TextValidated does that.
    ''' </summary>
    Private Sub CheckSeries(ByVal sender As Object, ByVal e As CancelEventArgs) Handles TxtSerieTickets.Validating, TxtSeriePresupVenta.Validating, TxtSerieAlbCompra.Validating, TxtSeriePedCompra.Validating, TxtSerieDevCompra.Validating, TxtSerieFactVenta.Validating, TxtSerieAlbVenta.Validating, TxtSeriePedVenta.Validating
        Dim Msg As String = String.Empty
        If Not FENLEREN.Data.Validations.Validations.ValidateSerie(sender.Text, Msg) Then
            ErrorProvider.SetError(DirectCast(sender, Control), "Error de validación de la fórmula: " & vbCrLf & Msg)
            ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Custom account search. It runs only when Shift is not held and the field's Tag holds an
    ''' account prefix; otherwise the event is left unhandled.
    ''' </summary>
    Private Sub Cta_Searching(ByVal sender As Object, ByVal e As ComponentModel.HandledEventArgs) Handles TxtCtaCompras.Searching, TxtCtaIvaCompras.Searching, TxtCtaReqCompras.Searching, TxtCtaVentas.Searching, TxtCtaIvaVentas.Searching, TxtCtaReqVentas.Searching, TxtCtaDtoPpCompras.Searching, TxtCtaRetencionesCompras.Searching, TxtCtaIRPFCompras.Searching, TxtCtaPortesCompras.Searching, TxtCtaDtoPpVentas.Searching, TxtCtaRetencionesVentas.Searching, TxtCtaIRPFVentas.Searching, TxtCtaPortesVentas.Searching, TxtCtaRappelCompras.Searching, TxtCtaSuplidosCompras.Searching, TxtCtaIvaNoDeducible.Searching, TxtCtaRappelVentas.Searching, TxtCtaSuplidosVentas.Searching, TxtCtaAranceles.Searching, TxtCtaVentasRectificativas.Searching, TxtCtaISPCompras.Searching, TxtCtaISPVentas.Searching
        If Control.ModifierKeys <> Keys.Shift AndAlso Not String.IsNullOrEmpty(sender.Tag) Then
            Dim T As Pribeza.WinForms.TextBox = DirectCast(sender, Pribeza.WinForms.TextBox)

            ' The lower bound is the prefix itself.
            DirectCast(RD.Fields(0), SearchTextField).Result = sender.Tag
            ' The upper bound pads the prefix with 'Z' to the full account length. For example,
            ' Tag "472" with PgcChars 8 gives "472ZZZZZ", so the list covers every account from
            ' "472" to "472ZZZZZ". A prefix that is already as long as PgcChars is used unchanged.
            DirectCast(RD.Fields(1), SearchTextField).Result = sender.Tag.ToString().PadRight(Preferences.CurrentEmpresa.PgcChars, "Z"c)

            ' Shows the short list beside the right edge of the text box, starting from the text
            ' already typed.
            RD.ToSmallList(T.Text, T.PointToScreen(New Point(T.Width, 0)), Me)

            ' Marks the search as handled by this pop-up list.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving when nothing was modified, or when the user answers anything but No.
    ''' No is the default button, so pressing Enter keeps the form open.
    ''' </summary>
    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        If Not Me.Modified OrElse System.Windows.Forms.MessageBox.Show("Ha realizado cambios. ¿Seguro que desea salir sin guardar?", "Aviso", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Closes only when Save succeeds; on failure the form stays open with its edits. The company
    ''' is reread so Preferences shows the saved values.
    ''' </summary>
    Private Sub CmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOk.Click
        If Save() Then
            Preferences.CurrentEmpresa.Read(Preferences.CurrentEmpresa.ID) 'refresh preferences
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Turning lots off sets the lot mode back to the first option and clears the expiry-date
    ''' option. The second and third lot modes and the expiry option can be used only while lots are
    ''' on.
    ''' </summary>
    Private Sub ChkUsaLote_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkUsaLote.CheckedChanged
        If Not ChkUsaLote.Checked Then
            RbLoteAutomatico.SelectedIndex = 0
            ChkFechaCad.Checked = False
        End If
        RbLoteAutomatico.Items(1).Enabled = ChkUsaLote.Checked
        RbLoteAutomatico.Items(2).Enabled = ChkUsaLote.Checked
        ChkFechaCad.Enabled = ChkUsaLote.Checked
    End Sub

    ''' <summary>
    ''' Loads a logo and shrinks it to fit a 400 x 200 box while keeping its proportions.
    ''' </summary>
    Private Sub CmdOpenLogotipo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOpenLogotipo.Click
        Using Dlg As New OpenFileDialog
            Dlg.CheckFileExists = True
            Dlg.CheckPathExists = True
            Dlg.Multiselect = False
            Dlg.Title = "Seleccione un archivo de imágen"
            Dlg.ValidateNames = True
            Dlg.Filter = "Todos los archivos de imágen|*.png;*.jpg;*.jpeg;*.bmp;*.tif;*.tiff;*.gif|Portable Network Graphics (PNG)|*.png|Formato de imágen progresiva (JPEG)|*.jpg;*.jpeg|Imágen de mapa de Bits (BMP)|*.bmp|Formato de intercámbio de gráficos (GIF)|*.gif|Todos los archivos|*.*"
            Dlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            If Dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Try
                    ' Image.FromFile keeps the file locked until the image is disposed, so only a
                    ' new bitmap or a thumbnail, not Img itself, is kept.
                    Using Img As Image = Image.FromFile(Dlg.FileName)
                        ' The scale is the smaller of the two ratios, so both limits hold. For
                        ' example, an 800 x 300 image gives Min(0.5, 0.667) = 0.5, so the logo
                        ' becomes 400 x 150.
                        If Img.Width > 400 OrElse Img.Height > 200 Then
                            Dim scale As Single = CType(System.Math.Min(400 / Img.Width, 200 / Img.Height), Single)
                            ImgLogotipo.Image = Pribeza.Drawing.Drawing.GetThumbnail(CType(Img, System.Drawing.Bitmap), CInt(Img.Width * scale), CInt(Img.Height * scale))
                        Else
                            ' A copy of Img is assigned rather than Img itself, because Img is
                            ' disposed when the Using block ends.
                            ImgLogotipo.Image = New Bitmap(Img)
                        End If
                    End Using
                Catch Ex As IOException
                    ' Disk and permission errors get their own message.
                    System.Windows.Forms.MessageBox.Show("No se puede acceder al fichero seleccionado. Compruebe que dispone de los permisos necesarios." & vbCrLf & Ex.Message, "Error de acceso a disco", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Catch Ex As Exception
                    ' Any other failure, including a file that is not a readable image, lands
                    ' here.
                    System.Windows.Forms.MessageBox.Show("Error inésperado leyendo en disco:" & vbCrLf & Ex.Message, "Error de acceso a disco", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try
            End If
        End Using
    End Sub

    Private Sub CmdDeleteLogotipo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdDeleteLogotipo.Click
        ImgLogotipo.Image = Nothing
    End Sub


    ''' <summary>
    ''' Queries items only when a connection exists. The length box is editable only while fixed
    ''' length is checked and no items are stored.
    ''' </summary>
    Private Sub ChkLongitudFijaArticulo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkLongitudFijaArticulo.CheckedChanged
        If Preferences.CurrentConection IsNot Nothing Then
            TxtCdarChars.Enabled = ChkLongitudFijaArticulo.Checked AndAlso Not TArticulos.GetCount() > 0
            ' Without fixed length, the code length goes back to the control's maximum.
            If Not ChkLongitudFijaArticulo.Checked Then TxtCdarChars.Value = TxtCdarChars.Maximum
        End If
    End Sub

    ''' <summary>
    ''' The box's Decimal value goes through Convert.ToByte, which rounds it and needs it to be
    ''' within 0 to 255. Each change resizes every account field at once.
    ''' </summary>
    Private Sub TxtPgcChars_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPgcChars.ValueChanged
        ConfigureAccountLength(Convert.ToByte(TxtPgcChars.Value))
    End Sub

    ''' <summary>
    ''' The colour button can be used only while a custom menu colour is enabled.
    ''' </summary>
    Private Sub ChkMenuColor_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkMenuColor.CheckedChanged
        CmdMenuColor.Enabled = ChkMenuColor.Checked
    End Sub
    ''' <summary>
    ''' The button's own BackColor holds the chosen colour, and OnDBSaveFields reads it from there.
    ''' </summary>
    Private Sub CmdMenuColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdMenuColor.Click
        Dim ctl As Control = DirectCast(sender, Control)
        ctl.BackColor = Tools.Tools.SelectColor(ctl.BackColor)
    End Sub

    ''' <summary>
    ''' Index 0 makes the three name parts read-only and skips them when tabbing. Index 1 makes them
    ''' editable and tabbable. Any other index leaves them editable but out of the tab order.
    ''' </summary>
    Private Sub CmbTipoEntidad_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbTipoEntidad.SelectedIndexChanged
        TxtNombre.ReadOnly = CmbTipoEntidad.SelectedIndex = 0
        TxtApellido1.ReadOnly = CmbTipoEntidad.SelectedIndex = 0
        TxtApellido2.ReadOnly = CmbTipoEntidad.SelectedIndex = 0
        TxtNombre.TabStop = CmbTipoEntidad.SelectedIndex = 1
        TxtApellido1.TabStop = CmbTipoEntidad.SelectedIndex = 1
        TxtApellido2.TabStop = CmbTipoEntidad.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Rebuilds the fiscal name on each keystroke in any of the three parts, overwriting what is in
    ''' TxtNombreFiscal. Empty parts keep their separating spaces, so a missing second surname
    ''' leaves a trailing space.
    ''' </summary>
    Private Sub UpdateNombreFiscal(ByVal sender As Object, ByVal e As EventArgs) Handles TxtApellido2.TextChanged, TxtApellido1.TextChanged, TxtNombre.TextChanged
        TxtNombreFiscal.Text = String.Format("{0} {1} {2}", TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
    End Sub

    ''' <summary>
    ''' Tries the empty password first. Any exception from the certificate constructor, not only a
    ''' wrong password, asks for a password and tries again, until a load succeeds or the user
    ''' cancels.
    ''' </summary>
    Private Sub TsOpenCert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsOpenCert.Click
        Using Dlg As New OpenFileDialog()
            Dlg.Title = "Seleccionar certificado"
            Dlg.ValidateNames = True
            Dlg.Filter = "Intercambio de información persinal|*.pfx;*.p12|Certificado X.509 codificado|*.cer;*.crt;*.der|Todos los archivos|*.*"
            Dlg.CheckFileExists = True
            Dlg.CheckPathExists = True
            Dlg.Multiselect = False
            Dlg.SupportMultiDottedExtensions = False
            If Dlg.ShowDialog() = DialogResult.OK Then
                Dim Password As String = String.Empty
                Do
                    Try
                        ' After a successful load, the loop ends whether or not the key check
                        ' passes, so a certificate without a private key is rejected without
                        ' asking for a password again.
                        Using Cert As New X509Certificate2(Dlg.FileName, Password)
                            Try
                                If Not Cert.HasPrivateKey Then
                                    MessageBox.Show("El certificado seleccionado no contiene una clave privada, por lo que no es válido para firmar documentos.", "Certificado no válido", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Else
                                    TxtNombreCert.Text = Cert.Subject
                                    TxtEmisorCert.Text = Cert.Issuer
                                    TxtCaducaCert.Text = Cert.GetExpirationDateString()
                                    ' Stores the file's raw bytes and the password that opened it,
                                    ' rather than the certificate object, because OnDBSaveFields
                                    ' writes these two values to the record.
                                    CertContent = File.ReadAllBytes(Dlg.FileName)
                                    CertPassword = Password
                                    ' Marks the form changed, so Cancel warns before the new
                                    ' certificate is discarded.
                                    Me.Modified = True
                                End If
                            Catch ex As Exception
                                MessageBox.Show("Error al cargar los datos del certificado: " & vbCrLf & ex.Message, "Error cargando datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                            Exit Do
                        End Using
                    Catch ex As Exception
                        ' Cancel leaves CertContent and CertPassword as they were.
                        If Pribeza.WinForms.InputBox.ShowDialog("Contraseña", "Se requiere la contraseña del certificado", Password, "*") = DialogResult.Cancel Then Exit Do
                    End Try
                Loop
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Clears the certificate shown and held; the next save writes Nothing to both certificate
    ''' fields.
    ''' </summary>
    Private Sub TsDeleteCert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TsDeleteCert.Click
        TxtEmisorCert.Clear()
        TxtNombreCert.Clear()
        TxtCaducaCert.Clear()
        CertContent = Nothing
        CertPassword = Nothing
        Me.Modified = True
    End Sub

    ''' <summary>
    ''' The points discount is enabled only while the euro-to-points conversion has a value.
    ''' </summary>
    Private Sub TxtConvercionEuroPuntos_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtConvercionEuroPuntos.ValueChanged
        TxtDtoPuntos.Enabled = TxtConvercionEuroPuntos.Value.HasValue()
    End Sub

    ''' <summary>
    ''' Per-line warehouse selection forces the other option on and locks it there.
    ''' </summary>
    Private Sub ChkAlmacenPorLinea_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkAlmacenPorLinea.CheckedChanged
        ChkServirPedido_Sin_AlmacenAutomatico.Enabled = Not ChkAlmacenPorLinea.Checked
        If ChkAlmacenPorLinea.Checked Then ChkServirPedido_Sin_AlmacenAutomatico.Checked = True
    End Sub

    ''' <summary>
    ''' A group name typed into the combo that matches no existing ID creates a new group in the
    ''' same transaction as the company. If that fails, the save is cancelled.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)
        Dim GroupID As String = CmbGroups.IdValue
        If GroupID = String.Empty AndAlso CmbGroups.Text <> String.Empty Then
            TGrupos.Clear()
            TGrupos.Nombre = CmbGroups.Text
            If Not TGrupos.Update(e.Transaction) Then
                MessageBox.Show("Se ha producido un error al crear el grupo empresarial" & vbCrLf & CType(Preferences.CurrentConection, IConn).LastErrorMsg.Message, "ERROR!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If
            ' Takes the key that TGrupos holds after Update, so the company points to the group
            ' just created. An empty combo leaves GroupID empty.
            GroupID = TGrupos.ID
        End If
        TEmpresas.Grupo = GroupID

        ' Values that are not bound to controls are placed on TEmpresas first. MyBase is called
        ' last with them in place.
        TEmpresas.Logotipo = ImgLogotipo.Image
        If ChkMenuColor.Checked Then
            TEmpresas.BackColor = CmdMenuColor.BackColor.ToArgb
        Else
            ' Nothing stores no colour; OnDBLoadFields tests this with HasValue to set the
            ' checkbox again.
            TEmpresas.BackColor = Nothing
        End If
        TEmpresas.Certificado = CertContent
        TEmpresas.CertPassword = CertPassword

        MyBase.OnDBSaveFields(e)
    End Sub

    ''' <summary>
    ''' Mirrors OnDBSaveFields and calls MyBase after the values that are not bound have been set.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As EventArgs)
        ImgLogotipo.Image = TEmpresas.Logotipo
        ChkMenuColor.Checked = TEmpresas.BackColor.HasValue
        ' The stored ARGB integer turns back into the button colour only when one was saved.
        If ChkMenuColor.Checked Then CmdMenuColor.BackColor = Color.FromArgb(CInt(TEmpresas.BackColor))
        ' Keeps the stored bytes and password, so a later save writes them back unchanged even if
        ' they cannot be opened below.
        CertContent = TEmpresas.Certificado
        CertPassword = TEmpresas.CertPassword

        ' A certificate that cannot be opened with its stored password is ignored here. The three
        ' certificate text boxes then keep whatever they held before.
        Try
            If TEmpresas.Certificado IsNot Nothing Then
                Using Cert As New X509Certificate2(TEmpresas.Certificado, TEmpresas.CertPassword)
                    TxtNombreCert.Text = Cert.Subject
                    TxtEmisorCert.Text = Cert.Issuer
                    TxtCaducaCert.Text = Cert.GetExpirationDateString()
                End Using
            End If
        Catch ex As Exception
        End Try

        CmbGroups.IdValue = TEmpresas.Grupo

        MyBase.OnDBLoadFields(e)
    End Sub

#Region "FUNCIONES VARIAS"

    ''' <summary>
    ''' Applies one account length to TPgc and to the MaxLength of all 24 account fields, and sets
    ''' AutoFill on each. Called from the constructor with the stored length and again whenever
    ''' TxtPgcChars changes.
    ''' </summary>
    Private Sub ConfigureAccountLength(ByVal Length As Byte)
        TPgc.MaxIdLenght = Length
        TxtCtaCompras.MaxLength = CInt(Length)
        TxtCtaVentas.MaxLength = CInt(Length)
        TxtCtaVentasRectificativas.MaxLength = CInt(Length)
        TxtCtaIvaCompras.MaxLength = CInt(Length)
        TxtCtaIvaVentas.MaxLength = CInt(Length)
        TxtCtaReqCompras.MaxLength = CInt(Length)
        TxtCtaReqVentas.MaxLength = CInt(Length)
        TxtCtaISPCompras.MaxLength = CInt(Length)
        TxtCtaISPVentas.MaxLength = CInt(Length)
        TxtCtaDtoPpCompras.MaxLength = CInt(Length)
        TxtCtaDtoPpVentas.MaxLength = CInt(Length)
        TxtCtaRetencionesCompras.MaxLength = CInt(Length)
        TxtCtaRetencionesVentas.MaxLength = CInt(Length)
        TxtCtaIRPFCompras.MaxLength = CInt(Length)
        TxtCtaIRPFVentas.MaxLength = CInt(Length)
        TxtCtaPortesCompras.MaxLength = CInt(Length)
        TxtCtaPortesVentas.MaxLength = CInt(Length)
        TxtCtaSuplidosCompras.MaxLength = CInt(Length)
        TxtCtaSuplidosVentas.MaxLength = CInt(Length)
        TxtCtaRappelCompras.MaxLength = CInt(Length)
        TxtCtaRappelVentas.MaxLength = CInt(Length)
        TxtCtaIvaNoDeducible.MaxLength = CInt(Length)
        TxtCtaAranceles.MaxLength = CInt(Length)
        TxtCtaRemesas.MaxLength = CInt(Length)
        TxtCtaCompras.AutoFill = True
        TxtCtaVentas.AutoFill = True
        TxtCtaVentasRectificativas.AutoFill = True
        TxtCtaIvaCompras.AutoFill = True
        TxtCtaIvaVentas.AutoFill = True
        TxtCtaReqCompras.AutoFill = True
        TxtCtaReqVentas.AutoFill = True
        TxtCtaISPCompras.AutoFill = True
        TxtCtaISPVentas.AutoFill = True
        TxtCtaDtoPpCompras.AutoFill = True
        TxtCtaDtoPpVentas.AutoFill = True
        TxtCtaRetencionesCompras.AutoFill = True
        TxtCtaRetencionesVentas.AutoFill = True
        TxtCtaIRPFCompras.AutoFill = True
        TxtCtaIRPFVentas.AutoFill = True
        TxtCtaPortesCompras.AutoFill = True
        TxtCtaPortesVentas.AutoFill = True
        TxtCtaSuplidosCompras.AutoFill = True
        TxtCtaSuplidosVentas.AutoFill = True
        TxtCtaRappelCompras.AutoFill = True
        TxtCtaRappelVentas.AutoFill = True
        TxtCtaIvaNoDeducible.AutoFill = True
        TxtCtaAranceles.AutoFill = True
        TxtCtaRemesas.AutoFill = True
    End Sub

#End Region

End Class
End Namespace
