' A scanning dialog that loads the configured folder, window size, scanner names and saved
' profiles, then turns the chosen device's capabilities into controls, scans with them and saves
' the result. Choosing a scanner runs SelectDevice, which sets Device and rebuilds the origin list
' and the four adjustment controls. The Loading flag is shared state: while it is True,
' programmatic control changes neither drop the profile back to index 0 nor save window settings.
' Scan writes every current control value to Device before Transfer, and both the preview and
' CmdDigitalizar_Click get their images from it; the latter writes one timestamped file, looping
' for multi-page TIFF or PDF.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.IO
Imports Pribeza.IO
Imports Pribeza.WinForms

Namespace Devices.WIA
Friend Class FrmScanImage

    ''' <summary>
    ''' Nothing until SelectDevice finds the named scanner; RecalPanelSize, the Adjust methods and
    ''' Scan all read it.
    ''' </summary>
    Private Device As Scanner
    ''' <summary>
    ''' Starts True so events raised by InitializeComponent and the constructor's own assignments
    ''' neither reset the profile combo nor write config; CmbProfile_SelectedIndexChanged also sets
    ''' it while applying a profile.
    ''' </summary>
    Private Loading As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' Tag keeps the full path, which the folder dialog and CmdDigitalizar_Click read; Text
        ' shows only the last folder name.
        CmdCarpeta.Tag = Config.WiaConfig.SaveFolder
        CmdCarpeta.Text = Path.GetFileName(Config.WiaConfig.SaveFolder)
        ' Assigned while Loading is True, so the SizeChanged these raise does not save the same
        ' values back.
        WindowState = Config.WiaConfig.WindowState
        Size = New Size(Config.WiaConfig.Width, Config.WiaConfig.Height)
        For Each ScannerName As String In DeviceManager.GetDeviceNames(DeviceTypes.ScannerDeviceType)
            CmbEscanner.Items.Add(ScannerName)
        Next

        ' Selecting a matching profile raises CmbProfile_SelectedIndexChanged, which applies it
        ' and, if its index is above 0, sets Loading to False before the constructor ends.
        For Each Profile In WiaProfile.GetProfiles
            CmbProfile.Items.Add(Profile)
            If Profile.Name = Config.WiaConfig.ProfileName Then
                CmbProfile.SelectedItem = Profile
            End If
        Next
        ' Index 0 is what the code treats as no profile: the profile handler ignores it and the
        ' save dialog skips it.
        If CmbProfile.SelectedIndex < 0 Then CmbProfile.SelectedIndex = 0
        ' Selecting the first scanner raises CmbEscanner_SelectedIndexChanged, which runs
        ' SelectDevice and sizes the panel.
        If CmbEscanner.SelectedIndex < 0 AndAlso CmbEscanner.Items.Count > 0 Then
            CmbEscanner.SelectedIndex = 0
        End If
        Loading = False
    End Sub

    ''' <summary>
    ''' Width and Height are saved only in the Normal state, so a maximized window does not
    ''' overwrite the restored size; the state itself is always saved.
    ''' </summary>
    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        MyBase.OnSizeChanged(e)
        RecalPanelSize()
        If Not Loading Then
            Config.WiaConfig.WindowState = WindowState
            If WindowState = FormWindowState.Normal Then
                Config.WiaConfig.Width = Width
                Config.WiaConfig.Height = Height
            End If
            Config.WiaConfig.Save()
        End If
    End Sub

    ''' <summary>
    ''' Fits the panel to the client height and widens or narrows it so the preview keeps the
    ''' scanner bed's aspect ratio, then centres it.
    ''' </summary>
    Private Sub RecalPanelSize()
        If Device IsNot Nothing Then
            MainPanel.Height = ClientSize.Height
            ' Example: preview height 1100 with a bed of 8500 by 11000 gives 1100 * 8500 / 11000 =
            ' 850; the Double result is rounded into the Integer.
            Dim newWidth As Integer = PbPreview.Height * Device.MaxHorizontalSize / Device.MaxVerticalSize
            ' The panel changes by the gap between wanted and current preview width: panel 900,
            ' preview 800, wanted 850 gives 950, capped at the client width.
            MainPanel.Width = System.Math.Min(MainPanel.Width + (newWidth - PbPreview.Width), ClientSize.Width)
            MainPanel.Left = (ClientSize.Width - MainPanel.Width) / 2
        End If
    End Sub

    Private Sub CmbEscanner_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEscanner.SelectedIndexChanged
        ' A user-picked scanner drops the active profile; while a profile is being applied Loading
        ' keeps it.
        If Not Loading Then CmbProfile.SelectedIndex = 0
        If CmbEscanner.SelectedIndex >= 0 Then
            SelectDevice()
            RecalPanelSize()
        End If
    End Sub

    ''' <summary>
    ''' Scroll is raised only by user interaction and NumericUpDown raises ValueChanged only when
    ''' the value differs, so each pair mirrors without looping.
    ''' </summary>
    Private Sub TbResolucion_Scroll(sender As Object, e As EventArgs) Handles TbResolucion.Scroll
        TxtResolucion.Value = TbResolucion.Value
    End Sub

    Private Sub TxtResolucion_ValueChanged(sender As Object, e As EventArgs) Handles TxtResolucion.ValueChanged
        TbResolucion.Value = TxtResolucion.Value
    End Sub

    Private Sub TbBrillo_Scroll(sender As Object, e As EventArgs) Handles TbBrillo.Scroll
        TxtBrillo.Value = TbBrillo.Value
    End Sub

    Private Sub TxtBrillo_ValueChanged(sender As Object, e As EventArgs) Handles TxtBrillo.ValueChanged
        TbBrillo.Value = TxtBrillo.Value
    End Sub

    Private Sub TbContraste_Scroll(sender As Object, e As EventArgs) Handles TbContraste.Scroll
        TxtContraste.Value = TbContraste.Value
    End Sub

    Private Sub TxtContraste_ValueChanged(sender As Object, e As EventArgs) Handles TxtContraste.ValueChanged
        TbContraste.Value = TxtContraste.Value
    End Sub

    Private Sub TbUmbral_Scroll(sender As Object, e As EventArgs) Handles TbUmbral.Scroll
        TxtUmbral.Value = TbUmbral.Value
    End Sub

    Private Sub TxtUmbral_ValueChanged(sender As Object, e As EventArgs) Handles TxtUmbral.ValueChanged
        TbUmbral.Value = TxtUmbral.Value
    End Sub

    Private Sub CmbColorFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColorFormat.SelectedIndexChanged
        If Not Loading Then CmbProfile.SelectedIndex = 0
        ' Index 2 is the one Scan maps to IMAGE_TYPE_TEXT, and only then does Scan send a
        ' threshold, so the threshold controls are usable only there.
        Dim doEnabled As Boolean = CmbColorFormat.SelectedIndex = 2
        TbUmbral.Enabled = doEnabled
        TxtUmbral.Enabled = doEnabled
        CmbUmbral.Enabled = doEnabled
    End Sub

    Private Sub CmbOrigen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbOrigen.SelectedIndexChanged
        If Not Loading Then CmbProfile.SelectedIndex = 0
        ' Code "02" is the feeder entry from SelectDevice. If the feeder cannot report feed
        ' detection, feeding mode is forced to index 1; the page count is enabled only at index 1.
        If CType(CmbOrigen.SelectedItem, ExtendedComboItem).Codigo = "02" Then
            If (Device.DocumentHandlingCapabilities And DocumentHandlingCapabilities.DETECT_FEED) = DocumentHandlingCapabilities.DETECT_FEED Then
                CmbAlimentacion.Enabled = True
            Else
                CmbAlimentacion.Enabled = False
                CmbAlimentacion.SelectedIndex = 1
            End If
            TxtPaginas.Enabled = (CmbAlimentacion.SelectedIndex = 1)
        Else
            CmbAlimentacion.Enabled = False
            TxtPaginas.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Index 0 is ignored. Loading stays True through every assignment below so ForgetProfile and
    ''' the other handlers do not reset the combo to 0 halfway through.
    ''' </summary>
    Private Sub CmbProfile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProfile.SelectedIndexChanged
        If CmbProfile.SelectedIndex > 0 Then
            Loading = True
            Dim MyProfile As WiaProfile = CmbProfile.SelectedItem
            ' Changing scanner runs SelectDevice, which resets origin, adjustments, colour and
            ' file type to device defaults, so this must precede the remaining fields.
            CmbEscanner.SelectedItem = MyProfile.Scanner
            CmbOrigen.IdValue = MyProfile.Origen
            CmbColorFormat.SelectedIndex = MyProfile.Color
            CmbFileType.SelectedIndex = MyProfile.FileType
            ChkDuplex.Checked = MyProfile.DoubleSide
            ' Visibility now reflects the scanner just selected: a visible combo means the saved
            ' value is an item index, otherwise it is the raw value, matching how
            ' CmdSaveProfile_Click stores it. Out-of-range values are skipped so a profile from
            ' another device leaves the default.
            If CmbResolucion.Visible Then
                If CmbResolucion.Items.Count > MyProfile.Resolution Then CmbResolucion.SelectedIndex = MyProfile.Resolution
            Else
                If MyProfile.Resolution >= TxtResolucion.Minimum AndAlso
                   MyProfile.Resolution <= TxtResolucion.Maximum Then TxtResolucion.Value = MyProfile.Resolution
            End If
            If CmbBrillo.Visible Then
                If CmbBrillo.Items.Count > MyProfile.Bright Then CmbBrillo.SelectedIndex = MyProfile.Bright
            Else
                If MyProfile.Bright >= TxtBrillo.Minimum AndAlso
                   MyProfile.Bright <= TxtBrillo.Maximum Then TxtBrillo.Value = MyProfile.Bright
            End If
            If CmbContraste.Visible Then
                If CmbContraste.Items.Count > MyProfile.Contrast Then CmbContraste.SelectedIndex = MyProfile.Contrast
            Else
                If MyProfile.Contrast >= TxtContraste.Minimum AndAlso
                   MyProfile.Contrast <= TxtContraste.Maximum Then TxtContraste.Value = MyProfile.Contrast
            End If
            If CmbUmbral.Visible Then
                If CmbUmbral.Items.Count > MyProfile.Threshold Then CmbUmbral.SelectedIndex = MyProfile.Threshold
            Else
                If MyProfile.Threshold >= TxtUmbral.Minimum AndAlso
                   MyProfile.Threshold <= TxtUmbral.Maximum Then TxtUmbral.Value = MyProfile.Threshold
            End If
            ' Each branch that fires a handler left Loading True until here; afterwards user edits
            ' reset the profile again.
            Loading = False
        End If
    End Sub

    Private Sub CmdCarpeta_Click(sender As Object, e As EventArgs) Handles CmdCarpeta.Click
        Using fdg As New FolderBrowserDialog()
            fdg.Description = "Carpeta de destino"
            ' Starts from the stored full path; the new folder is saved to config at once, not
            ' when scanning.
            fdg.SelectedPath = CmdCarpeta.Tag
            fdg.ShowNewFolderButton = True
            If fdg.ShowDialog(Me) = DialogResult.OK Then
                CmdCarpeta.Tag = fdg.SelectedPath
                CmdCarpeta.Text = Path.GetFileName(fdg.SelectedPath)
                Config.WiaConfig.SaveFolder = fdg.SelectedPath
                Config.WiaConfig.Save()
            End If
        End Using
    End Sub

    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs) Handles CmdCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Any manual setting change drops the combo to index 0 so it never names a profile the
    ''' controls no longer match. A trackbar drag also lands here via the mirrored numeric box.
    ''' </summary>
    Private Sub ForgetProfile(sender As Object, e As EventArgs) Handles _
        ChkDuplex.CheckedChanged,
        CmbFileType.SelectedIndexChanged,
        CmbBrillo.SelectedIndexChanged,
        CmbContraste.SelectedIndexChanged,
        CmbResolucion.SelectedIndexChanged,
        TxtBrillo.ValueChanged,
        TxtContraste.ValueChanged,
        TxtResolucion.ValueChanged,
        TxtUmbral.ValueChanged,
        CmbUmbral.SelectedIndexChanged
        If Not Loading Then CmbProfile.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Profile names are collected from combo index 1 on, so name i in the list belongs to combo
    ''' index i + 1.
    ''' </summary>
    Private Sub CmdSaveProfile_Click(sender As Object, e As EventArgs) Handles CmdSaveProfile.Click
        Dim profiles As New List(Of String)
        Dim MyProfile As WiaProfile
        For i As Integer = 1 To CmbProfile.Items.Count - 1
            Dim newProfile As WiaProfile = CmbProfile.Items(i)
            profiles.Add(newProfile.Name)
        Next
        Using dlg As New DlgProfiles(profiles.ToArray)
            If dlg.ShowDialog = DialogResult.Cancel Then Exit Sub
            ' Example: combo holds none, A, B; names are A, B; choosing B gives IndexOf 1, plus 1
            ' = combo index 2. A name not in the list creates and appends a new profile.
            If profiles.Contains(dlg.LstProfiles.SelectedItem) Then
                MyProfile = CmbProfile.Items(profiles.IndexOf(dlg.LstProfiles.SelectedItem) + 1)
            Else
                MyProfile = New WiaProfile With {
                    .Name = dlg.LstProfiles.SelectedItem
                }
                CmbProfile.Items.Add(MyProfile)
            End If
        End Using
        ' Stores the combo index when the list form is shown and the raw value otherwise, the same
        ' convention the profile handler reads back.
        MyProfile.Bright = If(CmbBrillo.Visible, CmbBrillo.SelectedIndex, TxtBrillo.Value)
        MyProfile.Color = CmbColorFormat.SelectedIndex
        MyProfile.Contrast = If(CmbContraste.Visible, CmbContraste.SelectedIndex, TxtContraste.Value)
        MyProfile.DoubleSide = ChkDuplex.Checked
        MyProfile.FileType = CmbFileType.SelectedIndex
        MyProfile.Origen = CmbOrigen.IdValue
        MyProfile.Resolution = If(CmbResolucion.Visible, CmbResolucion.SelectedIndex, TxtResolucion.Value)
        MyProfile.Scanner = CmbEscanner.Text
        MyProfile.Threshold = If(CmbUmbral.Visible, CmbUmbral.SelectedIndex, TxtUmbral.Value)
        ' After saving, selecting it raises the profile handler, which reapplies the stored values
        ' under Loading.
        MyProfile.Save()
        CmbProfile.SelectedItem = MyProfile

    End Sub

    ''' <summary>
    ''' Reads the threshold property of the device's first item. A list subtype fills the combo with
    ''' its values as text, which Scan parses back with CInt; otherwise the range and default go to
    ''' the trackbar and numeric box.
    ''' </summary>
    Private Sub AdjustThreshold()
        Dim ThresholdProperty As [Property] = Device.Items(0)(WiaProperties.Threshold)
        If ThresholdProperty.SubType = PropertySubTypes.ListSubType Then
            TbUmbral.Visible = False
            TxtUmbral.Visible = False
            CmbUmbral.Items.Clear()
            For Each v As Integer In ThresholdProperty.SubTypeValues
                CmbUmbral.Items.Add(v.ToString)
            Next
            If CmbUmbral.Items.Count > 0 Then CmbUmbral.SelectedIndex = 0
            CmbUmbral.Visible = True
        Else
            CmbUmbral.Visible = False
            TbUmbral.Minimum = ThresholdProperty.SubTypeMin
            TbUmbral.Maximum = ThresholdProperty.SubTypeMax
            TbUmbral.Visible = True
            TxtUmbral.Minimum = ThresholdProperty.SubTypeMin
            TxtUmbral.Maximum = ThresholdProperty.SubTypeMax
            ' Minimum and Maximum are set before Value so the default falls within the new range.
            TxtUmbral.Value = CType(ThresholdProperty.SubTypeDefault, Decimal)
            TxtUmbral.Visible = True
        End If
        ' Repeats the colour-format rule because SelectDevice calls this before it sets the colour
        ' index, and that handler runs only when the index actually changes.
        Dim doEnabled As Boolean = CmbColorFormat.SelectedIndex = 2
        TbUmbral.Enabled = doEnabled
        TxtUmbral.Enabled = doEnabled
        CmbUmbral.Enabled = doEnabled
    End Sub

    ''' <summary>
    ''' Same list-or-range switch as AdjustThreshold, applied to contrast.
    ''' </summary>
    Private Sub AdjustContrast()
        Dim ContrastProperty As [Property] = Device.Items(0)(WiaProperties.Contrast)
        If ContrastProperty.SubType = PropertySubTypes.ListSubType Then
            TbContraste.Visible = False
            TxtContraste.Visible = False
            CmbContraste.Items.Clear()
            For Each v As Integer In ContrastProperty.SubTypeValues
                CmbContraste.Items.Add(v.ToString)
            Next
            If CmbContraste.Items.Count > 0 Then CmbContraste.SelectedIndex = 0
            CmbContraste.Visible = True
        Else
            CmbContraste.Visible = False
            TbContraste.Minimum = ContrastProperty.SubTypeMin
            TbContraste.Maximum = ContrastProperty.SubTypeMax
            TbContraste.Visible = True
            TxtContraste.Minimum = ContrastProperty.SubTypeMin
            TxtContraste.Maximum = ContrastProperty.SubTypeMax
            TxtContraste.Value = CType(ContrastProperty.SubTypeDefault, Decimal)
            TxtContraste.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same list-or-range switch as AdjustThreshold, applied to brightness.
    ''' </summary>
    Private Sub AdjustBrightness()
        Dim BrightnessProperty As [Property] = Device.Items(0)(WiaProperties.Brightness)
        If BrightnessProperty.SubType = PropertySubTypes.ListSubType Then
            TbBrillo.Visible = False
            TxtBrillo.Visible = False
            CmbBrillo.Items.Clear()
            For Each v As Integer In BrightnessProperty.SubTypeValues
                CmbBrillo.Items.Add(v.ToString)
            Next
            If CmbBrillo.Items.Count > 0 Then CmbBrillo.SelectedIndex = 0
            CmbBrillo.Visible = True
        Else
            CmbBrillo.Visible = False
            TbBrillo.Minimum = BrightnessProperty.SubTypeMin
            TbBrillo.Maximum = BrightnessProperty.SubTypeMax
            TbBrillo.Visible = True
            TxtBrillo.Minimum = BrightnessProperty.SubTypeMin
            TxtBrillo.Maximum = BrightnessProperty.SubTypeMax
            TxtBrillo.Value = CType(BrightnessProperty.SubTypeDefault, Decimal)
            TxtBrillo.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only the horizontal resolution property is queried; Scan applies the chosen value to both
    ''' axes.
    ''' </summary>
    Private Sub AdjustResolution()
        Dim HorizontalResolutionProperty As [Property] = Device.Items(0)(WiaProperties.HorizontalResolution)
        If HorizontalResolutionProperty.SubType = PropertySubTypes.ListSubType Then
            TbResolucion.Visible = False
            TxtResolucion.Visible = False
            CmbResolucion.Items.Clear()
            For Each v As Integer In HorizontalResolutionProperty.SubTypeValues
                CmbResolucion.Items.Add(v.ToString)
            Next
            If CmbResolucion.Items.Count > 0 Then CmbResolucion.SelectedIndex = 0
            CmbResolucion.Visible = True
        Else
            CmbResolucion.Visible = False
            TbResolucion.Minimum = HorizontalResolutionProperty.SubTypeMin
            TbResolucion.Maximum = HorizontalResolutionProperty.SubTypeMax
            TbResolucion.Visible = True
            TxtResolucion.Minimum = HorizontalResolutionProperty.SubTypeMin
            TxtResolucion.Maximum = HorizontalResolutionProperty.SubTypeMax
            TxtResolucion.Value = CType(HorizontalResolutionProperty.SubTypeDefault, Decimal)
            TxtResolucion.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Looks the device up by the combo's text. If none is found Device becomes Nothing and the
    ''' controls keep their previous state.
    ''' </summary>
    Private Sub SelectDevice()
        Device = DeviceManager.GetDevice(CmbEscanner.Text)
        If Device IsNot Nothing Then

            CmbOrigen.Items.Clear()
            ' Scan chooses flatbed or feeder by the visible text "Bandeja", and the origin handler
            ' checks the "02" code.
            If Device.HasFlatBed Then CmbOrigen.Items.Add(New ExtendedComboItem("Bandeja", "01"))
            If Device.HasFeeder Then CmbOrigen.Items.Add(New ExtendedComboItem("Alimentador", "02"))
            ' Raises CmbOrigen_SelectedIndexChanged, which reads Device, so Device must already be
            ' set.
            If CmbOrigen.Items.Count > 0 Then CmbOrigen.SelectedIndex = 0

            AdjustResolution()
            AdjustBrightness()
            AdjustContrast()
            AdjustThreshold()

            ' Defaults: colour index 0 (colour intent) and file type index 1, which
            ' CmdDigitalizar_Click maps to PNG.
            CmbColorFormat.SelectedIndex = 0
            CmbFileType.SelectedIndex = 1
            CmdPreview.Enabled = True
            CmdDigitalizar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The old image is disposed only after the new one is assigned, so the picture box never holds
    ''' a disposed image.
    ''' </summary>
    Private Sub CmdPreview_Click(sender As Object, e As EventArgs) Handles CmdPreview.Click
        Dim oldImage As Image = PbPreview.Image
        PbPreview.Image = Scan()
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    Private Sub CmdDigitalizar_Click(sender As Object, e As EventArgs) Handles CmdDigitalizar.Click
        Dim TiffCoder As ImageCodecInfo = Nothing
        Dim pages As New List(Of Image)
        ' Keeps the last encoder whose MIME type is image/tiff; it is used only for the
        ' multi-frame TIFF save.
        For Each codec As ImageCodecInfo In ImageCodecInfo.GetImageEncoders()
            If codec.MimeType = "image/tiff" Then
                TiffCoder = codec
            End If
        Next

        ' Local time to the second; the extension follows the file-type index, and the name joins
        ' the folder path in CmdCarpeta.Tag.
        Dim FileName As String = Format(Now, "dd-MM-yyy HH-mm-ss")
        Dim bmpPage As Bitmap = Nothing
        Dim pagesCount As UInteger = 0
        Select Case CmbFileType.SelectedIndex
            Case 0
                FileName = FileName + ".bmp"
            Case 1
                FileName = FileName + ".png"
            Case 2
                FileName = FileName + ".tiff"
            Case 3
                FileName = FileName + ".jpg"
            Case 4
                FileName = FileName + ".pdf"
        End Select
        FileName = Path.Combine(CmdCarpeta.Tag, FileName)
        Try
        ' BMP, PNG and JPEG exit after one scan; TIFF and PDF ask after each page whether to scan
        ' another.
        Do
            Dim subFile As Image = Scan()
            pagesCount += 1
            Select Case CmbFileType.SelectedIndex
                Case 0 'Bmp
                    subFile.Save(FileName, ImageFormat.Bmp)
                    subFile.Dispose()
                    Exit Do
                Case 1 'Png
                    subFile.Save(FileName, ImageFormat.Png)
                    subFile.Dispose()
                    Exit Do
                Case 2 'Tiff
                    Using tiffEncoderParms As New EncoderParameters(1)
                        If pagesCount = 1 Then
                            ' MultiFrame opens the file, FrameDimensionPage appends a page and Flush
                            ' closes the file. The first page must go through Save with MultiFrame
                            ' before any SaveAdd.
                            tiffEncoderParms.Param(0) = New EncoderParameter(Encoder.SaveFlag, CLng(EncoderValue.MultiFrame))
                            ' The first page is round-tripped through a TIFF memory stream into
                            ' bmpPage, which stays alive across iterations because every later
                            ' page is SaveAdd-ed to it.
                            Using ms As New MemoryStream()
                                subFile.Save(ms, ImageFormat.Tiff)
                                bmpPage = Bitmap.FromStream(ms)
                                bmpPage.Save(FileName, TiffCoder, tiffEncoderParms)
                            End Using
                        Else
                            tiffEncoderParms.Param(0) = New EncoderParameter(Encoder.SaveFlag, CLng(EncoderValue.FrameDimensionPage))
                            Using ms As New MemoryStream()
                                subFile.Save(ms, ImageFormat.Tiff)
                                Dim page As Bitmap = Bitmap.FromStream(ms)
                                bmpPage.SaveAdd(page, tiffEncoderParms)
                                page.Dispose()
                            End Using
                        End If
                        subFile.Dispose()
                        ' No is the default button; answering it sends Flush through bmpPage to
                        ' close the multi-frame file.
                        If MessageBox.Show("¿Quieres agregar otra página al documento?", "¿Seguir escaneando?",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.[No] Then
                            tiffEncoderParms.Param(0) = New EncoderParameter(Encoder.SaveFlag, CLng(EncoderValue.Flush))
                            bmpPage.SaveAdd(tiffEncoderParms)
                            Exit Do
                        End If
                    End Using
                Case 3
                    subFile.Save(FileName, ImageFormat.Jpeg)
                    subFile.Dispose()
                    Exit Do
                Case 4 'pdf
                    ' PDF pages stay undisposed until all are scanned, then go in scan order to
                    ' Item.ImageToPDF; the Finally block disposes them.
                    pages.Add(subFile)
                    If MessageBox.Show("¿Quieres agregar otra página al documento?", "¿Seguir escaneando?",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.[No] Then
                        Exit Do
                    End If
            End Select
        Loop
        If CmbFileType.SelectedIndex = 4 Then
            Using strm As New FileStream(FileName, FileMode.Create)
                Item.ImageToPDF(strm, pages.ToArray)
            End Using
        End If
        Finally
            ' Runs even when a scan or save throws, releasing the TIFF anchor page and any
            ' collected PDF pages; single-page images were already disposed in the loop.
            If bmpPage IsNot Nothing Then bmpPage.Dispose()
            For Each pdfPage As Image In pages
                pdfPage.Dispose()
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Pushes every current setting to Device and returns what Transfer yields. Each value comes
    ''' from whichever control form is visible, and the extents are set to the bed maximums so the
    ''' whole area is scanned.
    ''' </summary>
    Private Function Scan() As Image
        If CmbOrigen.Text = "Bandeja" Then
            Device.DocumentHandlingSelect = DocumentHandlingSelect.FLATBED
        Else
            Device.DocumentHandlingSelect = DocumentHandlingSelect.FEEDER
        End If
        Select Case CmbColorFormat.SelectedIndex
            Case 0
                Device.ImageIntent = ImageIntent.IMAGE_TYPE_COLOR
            Case 1
                Device.ImageIntent = ImageIntent.IMAGE_TYPE_GRAYSCALE
            Case 2
                Device.ImageIntent = ImageIntent.IMAGE_TYPE_TEXT
        End Select

        ' Val parses the combo's text; horizontal and vertical get the same value.
        Device.CurrentHorizontalResolution =
            If(CmbResolucion.Visible, Val(CmbResolucion.Text), TxtResolucion.Value)
        Device.CurrentVerticalResolution =
            If(CmbResolucion.Visible, Val(CmbResolucion.Text), TxtResolucion.Value)
        Device.HorizontalExtent = Device.MaxHorizontalSize
        Device.VerticalExtent = Device.MaxVerticalSize
        If TxtBrillo.Visible Then
            Device.Brightness = TxtBrillo.Value
        Else
            Device.Brightness = CInt(CmbBrillo.Text)
        End If
        If TxtContraste.Visible Then
            Device.Contrast = TxtContraste.Value
        Else
            Device.Contrast = CInt(CmbContraste.Text)
        End If
        ' Threshold is sent only for index 2, the text intent, matching when its controls are
        ' enabled.
        If CmbColorFormat.SelectedIndex = 2 Then
            If TxtUmbral.Visible Then
                Device.Threshold = TxtUmbral.Value
            Else
                Device.Threshold = CInt(CmbUmbral.Text)
            End If
        End If
        Return Device.Transfer
    End Function

End Class
End Namespace
