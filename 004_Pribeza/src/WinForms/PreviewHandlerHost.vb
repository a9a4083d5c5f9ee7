' Hosts a file preview inside a WinForms control. It uses the shell preview handler registered for
' the file's extension when there is one, and otherwise falls back to a built-in image viewer or a
' read-only text box. Callers queue requests through the Open overloads, and a background thread
' polls that queue every 100 ms, keeps only the newest request and drops any work in progress as
' soon as another request arrives. The thread resolves and initializes the handler from a path,
' byte array or stream, then hands a Params result to EndThread, which marshals onto the UI thread
' to show the preview or an icon with a message. StartThread and EndThread bracket each load
' through IsLoading, which keeps OnResize from driving the handler mid-load, and Dispose raises
' IsDisposing so the loop stops at its next check.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Pribeza.Drawing
Imports Microsoft.Win32
Namespace WinForms
''' <summary>
''' While nothing is shown, a placeholder icon and label are centered. PnContent fills the control
''' minus a 2-pixel border and parents both the handler window and the two fallback panels.
''' </summary>
Public Class PreviewHandlerHost
    Inherits Control
#Region "Clases Anidadas"
    ''' <summary>
    ''' Callback stored by one Open overload. It runs on the worker thread with the request's ID, so
    ''' bytes are fetched only for the request actually being loaded.
    ''' </summary>
    Public Delegate Function GetFileData(ByVal ID As String) As Byte()
    Private Delegate Sub StartThreadCallBack()
    ''' <summary>
    ''' Lets EndThread re-enter itself through Invoke when it is called from the worker thread.
    ''' </summary>
    Private Delegate Sub EndThreadCallBack(ByVal Parameters As Params)
    ''' <summary>
    ''' Outcome of one load. OK means a COM handler was created and initialized but still has to be
    ''' attached to PnContent on the UI thread.
    ''' </summary>
    Private Enum ResultTypes As Byte
        OK
        ImagePanel
        TextPanel
        NotAvailable
        [Error]
    End Enum
    ''' <summary>
    ''' One queued request plus its outcome: Open creates it, OpenFileLoop fills it in and EndThread
    ''' reads it. Result starts as OK, the enum's zero value.
    ''' </summary>
    Private Class Params
        Public Property FileName As String
        ''' <summary>
        ''' Includes the leading dot, e.g. "photo.PNG" gives ".PNG", which the SupportedExtension
        ''' checks trim and lower-case.
        ''' </summary>
        Public ReadOnly Property FileExtension As String
            Get
                Return Path.GetExtension(FileName)
            End Get
        End Property
        Public Property Data() As Byte()
        Public Property ErrorMsg As String
        Public Property Result As ResultTypes
        Public Property GetData As GetFileData
        Public Property ID As String
    End Class
    ''' <summary>
    ''' Fallback viewer for common image formats, used when no shell handler is registered. It has a
    ''' zoom combo box in a bottom tool strip and a context menu that drives that combo.
    ''' </summary>
    Private Class ImagePanel
        Inherits Control
        ''' <summary>
        ''' Trimmed, case-insensitive comparison; an empty extension returns False.
        ''' </summary>
        Public Shared Function [SupportedExtension](ByVal Ext As String) As Boolean
            Ext = Ext.Trim.ToLower
            If Ext = ".jpg" Then Return True
            If Ext = ".jpeg" Then Return True
            If Ext = ".png" Then Return True
            If Ext = ".bmp" Then Return True
            If Ext = ".gif" Then Return True
            If Ext = ".tiff" Then Return True
            Return False
        End Function
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            DoubleBuffered = True
            ResizeRedraw = True
            ' -1 means fit to the frame, matching the combo's initial selection at index 1.
            Zoom = -1
            Menu = New ContextMenuStrip
            ContextMenuStrip = Menu
            Menu.Items.Add("Tamaño Real")
            Menu.Items.Add("Ajustar al marco")
            Menu.Items.Add("-")
            Menu.Items.Add("Aumentar Zoom")
            Menu.Items.Add("Reducir Zoom")
            Menu.Items.Add("-")
            Menu.Items.Add("Copiar Imágen")
            Status = New ToolStrip
            Status.Dock = DockStyle.Bottom
            Status.GripStyle = ToolStripGripStyle.Hidden
            Dim CmbZoom As New ToolStripComboBox
            CmbZoom.Alignment = ToolStripItemAlignment.Right
            CmbZoom.MaxLength = 3
            CmbZoom.Items.Add("Tamaño Real")
            CmbZoom.Items.Add("Ajustar al marco")
            ' Adds 20 percentage entries after the two fixed ones, so index k from 2 to 21 stands
            ' for (k - 1) * 10 percent; for example, index 12 is 110%.
            For s As Integer = 10 To 200 Step 10
                CmbZoom.Items.Add(s.ToString & "%")
            Next
            CmbZoom.SelectedIndex = 1
            AddHandler CmbZoom.SelectedIndexChanged, AddressOf ZoomChanged
            ' TextChanged is handled too, so a typed value such as 150 applies without picking a
            ' list item. MaxLength 3 limits typing to three characters.
            AddHandler CmbZoom.TextChanged, AddressOf ZoomChanged
            Status.Items.Add(CmbZoom)
            Status.Items.Add(New ToolStripLabel("Zoom") With {.Alignment = ToolStripItemAlignment.Right})
            Controls.Add(Status)
        End Sub
        Private WithEvents Menu As ContextMenuStrip
        Private WithEvents Status As ToolStrip
        ''' <summary>
        ''' Disposes only the menu and tool strip built in the constructor; the Image is left alone
        ''' here.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If Menu IsNot Nothing Then
                    Menu.Dispose()
                    Menu = Nothing
                End If
                If Status IsNot Nothing Then
                    Status.Dispose()
                    Status = Nothing
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
        Public Property Image As Image
        Private _Zoom As Integer 'Porcentual (-1 = ajustar).
        Public Property Zoom As Integer
            Get
                Return _Zoom
            End Get
            Set(ByVal Value As Integer)
                _Zoom = Value
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            e.Graphics.Clear(Color.White)
            With e.Graphics
                .CompositingQuality = CompositingQuality.HighQuality
                .InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                ' With no image or with Zoom 0, only the white background is drawn.
                If Image IsNot Nothing AndAlso Zoom <> 0 Then
                    If Zoom < 0 Then 'Ajustar al marco
                        ' Fit mode starts from the height above the tool strip and scales the
                        ' width to keep the aspect ratio, switching to width-first if that is too
                        ' wide. E.g. a 400x300 panel, a 25-pixel strip and an 800x400 image give
                        ' 275 by 550; 550 exceeds 400, so the result is 400 by 200, drawn at left
                        ' 0 and top (300 - 200 - 25) / 2 = 37.5, which rounds to 38.
                        Dim DrawHeight As Integer = (Height - Status.Height)
                        Dim DrawWidth As Integer = CInt((DrawHeight * Image.Width) / Image.Height)
                        If DrawWidth > Width Then
                            DrawWidth = Width
                            DrawHeight = (DrawWidth * Image.Height) / Image.Width
                        End If
                        Dim DrawLeft As Integer = (Width - DrawWidth) / 2
                        Dim DrawTop As Integer = (Height - DrawHeight - Status.Height) / 2
                        .DrawImage(Image, DrawLeft, DrawTop, DrawWidth, DrawHeight)
                    Else  'Ajustar al porcentaje
                        ' Percentage mode centers the scaled image above the tool strip. Offsets
                        ' turn negative when the image is larger than the panel, so its edges are
                        ' clipped rather than scrolled.
                        Dim DrawHeight As Integer = (Image.Height * Zoom) / 100
                        Dim DrawWidth As Integer = (Image.Width * Zoom) / 100
                        Dim DrawLeft As Integer = (Width - DrawWidth) / 2
                        Dim DrawTop As Integer = (Height - DrawHeight - Status.Height) / 2
                        .DrawImage(Image, DrawLeft, DrawTop, DrawWidth, DrawHeight)
                    End If
                End If
            End With
        End Sub
        ''' <summary>
        ''' Shared by SelectedIndexChanged and TextChanged. Index 0 gives 100% and index 1 gives
        ''' fit; otherwise the text is parsed after a trailing % is stripped, so "30%" gives 30, and
        ''' non-numeric text leaves Zoom unchanged.
        ''' </summary>
        Private Sub ZoomChanged(ByVal Sender As Object, e As EventArgs)
            Dim c As ToolStripComboBox = Sender
            If c.SelectedIndex = 0 Then
                Zoom = 100
            ElseIf c.SelectedIndex = 1 Then
                Zoom = -1
            Else
                Dim s As String = c.Text
                If s.EndsWith("%") Then s = s.Substring(0, s.Length - 1)
                If IsNumeric(s) Then Zoom = s
            End If
        End Sub
        Private Sub Menu_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Menu.ItemClicked
            ' The combo is the first item added to the strip. Menu indices 2 and 5 are separators,
            ' so only 0, 1, 3, 4 and 6 act.
            Dim CmbZoom As ToolStripComboBox = Status.Items(0)
            Dim i As Integer = Menu.Items.IndexOf(e.ClickedItem)
            Select Case i
                Case 0
                    CmbZoom.SelectedIndex = 0
                Case 1
                    CmbZoom.SelectedIndex = 1
                ' Increase steps one percentage entry and does nothing at index 21 (200%). From
                ' Real size or Fit it jumps to index 12, 110%.
                Case 3 'Aumentar zoom %
                    If CmbZoom.SelectedIndex >= 2 AndAlso CmbZoom.SelectedIndex < CmbZoom.Items.Count - 1 Then
                        CmbZoom.SelectedIndex += 1
                    ElseIf CmbZoom.SelectedIndex < 2 Then
                        CmbZoom.SelectedIndex = 12
                    End If
                ' Decrease does nothing at index 2 (10%). From Real size or Fit it also jumps to
                ' index 12.
                Case 4 'Reducir zoom %
                    If CmbZoom.SelectedIndex > 2 Then
                        CmbZoom.SelectedIndex -= 1
                    ElseIf CmbZoom.SelectedIndex < 2 Then
                        CmbZoom.SelectedIndex = 12
                    End If
                Case 6
                    Clipboard.Clear()
                    ' Copies the original image, not the zoomed rendering.
                    Clipboard.SetImage(Image)
            End Select
        End Sub
        ''' <summary>
        ''' Each 120-unit notch clicks the increase (wheel up) or decrease (wheel down) menu item
        ''' once, reusing the menu's stepping rules. E.g. Delta -240 performs two decrease steps.
        ''' </summary>
        Protected Overrides Sub OnMouseWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
            Dim n As Integer = System.Math.Abs(e.Delta / 120)
            Dim IndiceMenu As Byte = If(e.Delta > 0, 3, 4) 'Indice del Menú.
            For t As Integer = 1 To n
                Menu.Items(IndiceMenu).PerformClick()
            Next
            MyBase.OnMouseWheel(e)
        End Sub
    End Class
    ''' <summary>
    ''' Fallback viewer for .sql, .txt, .rtf and .csv files: a read-only rich text box with
    ''' select-all and copy menu items.
    ''' </summary>
    Private Class TextPanel
        Inherits Windows.Forms.RichTextBox
        Public Sub New()
            Me.ReadOnly = True
            Menu = New ContextMenuStrip
            ContextMenuStrip = Menu
            Menu.Items.Add("Seleccionar todo")
            Menu.Items.Add("Copiar texto")
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Menu IsNot Nothing Then
                Menu.Dispose()
                Menu = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
        Private WithEvents Menu As ContextMenuStrip
        ''' <summary>
        ''' Same trimmed, lower-cased comparison as ImagePanel.SupportedExtension.
        ''' </summary>
        Public Shared Function [SupportedExtension](ByVal Ext As String) As Boolean
            Ext = Ext.Trim.ToLower
            If Ext = ".sql" Then
                Return True
            ElseIf Ext = ".txt" Then
                Return True
            ElseIf Ext = ".rtf" Then
                Return True
            ElseIf Ext = ".csv" Then
                Return True
            Else
                Return False
            End If
        End Function
        Private Sub Menu_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Menu.ItemClicked
            Select Case Menu.Items.IndexOf(e.ClickedItem)
                Case 0
                    SelectAll()
                Case 1
                    Copy()
            End Select
        End Sub
        ''' <summary>
        ''' Contenido is set by the worker thread, and Text is assigned only here, when EndThread
        ''' shows the panel on the UI thread. This way the worker never writes the control's text
        ''' directly.
        ''' </summary>
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            If Visible Then
                Text = Contenido
            End If
            MyBase.OnVisibleChanged(e)
        End Sub
        Private _Contenido As String
        Public Property Contenido As String
            Get
                Return _Contenido
            End Get
            Set(ByVal Value As String)
                _Contenido = Value
            End Set
        End Property
    End Class
#End Region
    ''' <summary>
    ''' Uses the default string set for the placeholder messages.
    ''' </summary>
    Public Sub New()
        Me.New(New PreviewHandlerDefaultStrings)
    End Sub
    ''' <summary>
    ''' Builds the placeholder icon and label and the PnContent host with both fallback panels
    ''' hidden, then starts the loader thread at once. As a background thread it does not keep the
    ''' process alive on exit.
    ''' </summary>
    Public Sub New(ByVal Strings As PreviewHandlerStrings)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.Strings = Strings
        IconBox = New PictureBox With {.Size = New Size(64, 64), .Image = My.Resources.Info}
        Controls.Add(IconBox)
        LblInfo = New Label With {.BorderStyle = BorderStyle.FixedSingle, .Text = Strings.FileNotLoaded, .TextAlign = ContentAlignment.MiddleCenter}
        Controls.Add(LblInfo)
        PnContent = New Panel With {.Location = New Point(2, 2)}
        Controls.Add(PnContent)
        PnImage = New ImagePanel With {.Dock = DockStyle.Fill, .Visible = False}
        PnContent.Controls.Add(PnImage)
        PnText = New TextPanel With {.Dock = DockStyle.Fill, .Visible = False}
        PnContent.Controls.Add(PnText)
        Thread = New System.Threading.Thread(AddressOf OpenFileLoop)
        Thread.IsBackground = True
        Thread.Name = "Preview handler Loader"
        Thread.Start()
    End Sub
    Private Strings As PreviewHandlerStrings
    ''' <summary>
    ''' COM preview handler instance, kept across requests so a later file with the same handler
    ''' CLSID can reuse it.
    ''' </summary>
    Private _currentPreviewHandler As Object
    Private _currentPreviewHandlerGuid As Guid = Guid.Empty
    ''' <summary>
    ''' Stream handed to the handler or used by Image.FromStream, which needs it open while the
    ''' image lives. It is kept so UnloadPreviewHandler can close it.
    ''' </summary>
    Private _currentPreviewHandlerStream As Stream
    Private LblInfo As Label
    Private IconBox As PictureBox
    Private PnContent As Panel
    Private PnImage As ImagePanel
    Private PnText As TextPanel
    ''' <summary>
    ''' Pending requests, guarded by Monitor on Me. The loop takes only the last one and clears the
    ''' rest.
    ''' </summary>
    Private Tareas As New Collection(Of Params)
    Private Thread As Thread
    Private IsDisposing As Boolean = False
    ''' <summary>
    ''' True from StartThread until EndThread finishes, so OnResize does not call the handler while
    ''' it is being replaced.
    ''' </summary>
    Private IsLoading As Boolean = False
    ''' <summary>
    ''' IsDisposing is set first so the loop exits at its next check. Child controls are disposed
    ''' before the thread is joined for up to five seconds, and the handler is released last.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        IsDisposing = True
        If LblInfo IsNot Nothing Then
            LblInfo.Dispose()
            LblInfo = Nothing
        End If
        If IconBox IsNot Nothing Then
            IconBox.Dispose()
            IconBox = Nothing
        End If
        If PnImage IsNot Nothing Then
            PnImage.Dispose()
            PnImage = Nothing
        End If
        If PnText IsNot Nothing Then
            PnText.Dispose()
            PnText = Nothing
        End If
        If PnContent IsNot Nothing Then
            PnContent.Dispose()
            PnContent = Nothing
        End If
        If Thread IsNot Nothing Then
            If Thread.Join(5000) = False Then
                Thread.Abort()
            End If
            Thread = Nothing
        End If
        UnloadPreviewHandler()
        ' Catches a handler that is not an IPreviewHandler, which UnloadPreviewHandler leaves
        ' unreleased.
        If _currentPreviewHandler IsNot Nothing Then
            System.Runtime.InteropServices.Marshal.FinalReleaseComObject(_currentPreviewHandler)
            _currentPreviewHandler = Nothing
            GC.Collect()
        End If
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' Calls Unload while ignoring its failures, releases the COM object and closes the stream. It
    ''' then sets the GUID to Nothing, which for a Guid is Guid.Empty, so the next handler request
    ''' creates a new instance.
    ''' </summary>
    Public Sub UnloadPreviewHandler()
        Try
            If TypeOf _currentPreviewHandler Is IPreviewHandler Then
                Try
                    TryCast(_currentPreviewHandler, IPreviewHandler).Unload()
                Catch ex As Exception

                End Try
                If Marshal.IsComObject(_currentPreviewHandler) Then Marshal.FinalReleaseComObject(_currentPreviewHandler)
                _currentPreviewHandler = Nothing
            End If
        Catch ex As Exception

        End Try
        If _currentPreviewHandlerStream IsNot Nothing Then
            _currentPreviewHandlerStream.Close()
            _currentPreviewHandlerStream = Nothing
        End If
        _currentPreviewHandlerGuid = Nothing
    End Sub
    ''' <summary>
    ''' Queues a preview from bytes already in memory. The filename still picks the handler or panel
    ''' by extension and need not exist on disk.
    ''' </summary>
    Public Sub Open(ByVal filename As String, ByVal Data() As Byte)
        Dim t As New Params With {.FileName = filename, .Data = Data}
        Monitor.Enter(Me)
        Tareas.Add(t)
        Monitor.Exit(Me)
    End Sub
    ''' <summary>
    ''' Defers loading the bytes: GetFileData(ID) runs on the worker thread only if this request is
    ''' still the newest when it is reached.
    ''' </summary>
    Public Sub Open(ByVal filename As String, ByVal GetFileData As GetFileData, ByVal ID As String)
        Dim t As New Params With {.FileName = filename, .GetData = GetFileData, .ID = ID}
        Monitor.Enter(Me)
        Tareas.Add(t)
        Monitor.Exit(Me)
    End Sub
    ''' <summary>
    ''' Loads from disk only. Without Data, a handler must accept a file path or a file stream.
    ''' </summary>
    Public Sub Open(ByVal filename As String)
        Dim t As New Params With {.FileName = filename}
        Monitor.Enter(Me)
        Tareas.Add(t)
        Monitor.Exit(Me)
    End Sub
    ''' <summary>
    ''' Returns to the placeholder state and unloads the handler. Requests already queued still run
    ''' afterwards.
    ''' </summary>
    Public Sub Clear()
        IconBox.Image = My.Resources.Info
        LblInfo.Text = Strings.FileNotLoaded
        IconBox.Show()
        LblInfo.Show()
        UnloadPreviewHandler()
        PnContent.Hide()
    End Sub
    ''' <summary>
    ''' Looks for the handler CLSID under the extension's shellex entry first, then under the class
    ''' named by the extension's default value. Returns Guid.Empty when neither has the entry; a
    ''' malformed value makes New Guid throw, which the loop reports as an error.
    ''' </summary>
    Private Function GetPreviewHandlerGUID(filename As String) As Guid
        Using regKey As RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(Path.GetExtension(filename))
        If (regKey IsNot Nothing) Then
            Dim regKey1 As RegistryKey = regKey.OpenSubKey("shellex\\{8895b1c6-b41f-4c1c-a562-0d564250836f}")
            If regKey1 IsNot Nothing Then
                Using regKey1
                    Return New Guid(Convert.ToString(regKey1.GetValue(Nothing)))
                End Using
            Else
                Dim str As String = Convert.ToString(regKey.GetValue(Nothing))
                If str IsNot Nothing Then
                    regKey1 = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(str & "\\shellex\\{8895b1c6-b41f-4c1c-a562-0d564250836f}")
                    If regKey1 IsNot Nothing Then
                        Using regKey1
                            Return New Guid(Convert.ToString(regKey1.GetValue(Nothing)))
                        End Using
                    End If
                End If
            End If
        End If
        End Using
        Return Guid.Empty
    End Function
    ''' <summary>
    ''' On the UI thread, OK attaches the handler to PnContent's window with its client rectangle
    ''' and starts the preview, and the panel results show the matching fallback. NotAvailable and
    ''' Error keep the placeholder with a warning or error icon, and IsLoading is cleared in every
    ''' case.
    ''' </summary>
    Private Sub EndThread(ByVal Parameters As Params)
        If InvokeRequired Then
            Dim d As New EndThreadCallBack(AddressOf EndThread)
            Invoke(d, New Object() {Parameters})
            Return
        End If
        Select Case Parameters.Result
            Case ResultTypes.OK
                Try
                    Dim r As Rectangle = PnContent.ClientRectangle
                    DirectCast(_currentPreviewHandler, IPreviewHandler).SetRect(r)
                    DirectCast(_currentPreviewHandler, IPreviewHandler).SetWindow(PnContent.Handle, r)
                    DirectCast(_currentPreviewHandler, IPreviewHandler).DoPreview()
                    LblInfo.Hide()
                    IconBox.Hide()
                    PnImage.Hide()
                    PnText.Hide()
                    PnContent.Show()
                Catch ex As Exception
                    ' PnContent was hidden by StartThread, so on failure the placeholder stays
                    ' visible with the error icon.
                    IconBox.Image = My.Resources._error
                    LblInfo.Text = Strings(ex.Message)
                End Try
            Case ResultTypes.ImagePanel
                LblInfo.Hide()
                IconBox.Hide()
                PnImage.Show()
                PnText.Hide()
                PnContent.Show()
            Case ResultTypes.TextPanel
                LblInfo.Hide()
                IconBox.Hide()
                PnImage.Hide()
                PnText.Show()
                PnContent.Show()
            Case ResultTypes.NotAvailable
                IconBox.Image = My.Resources.Warning
                LblInfo.Text = Strings.InvalidFile
            Case ResultTypes.Error
                IconBox.Image = My.Resources._error
                LblInfo.Text = Strings(Parameters.ErrorMsg)
        End Select
        IsLoading = False
    End Sub
    ''' <summary>
    ''' IsLoading is set before the Invoke check, so it is already True on the worker thread before
    ''' the UI shows the busy state.
    ''' </summary>
    Private Sub StartThread()
        IsLoading = True
        If InvokeRequired Then
            Dim d As New StartThreadCallBack(AddressOf StartThread)
            Invoke(d)
            Return
        End If
        PnContent.Hide()
        IconBox.Image = My.Resources.Busy
        IconBox.Show()
        LblInfo.Text = Strings.PleaseWait
        LblInfo.Show()
    End Sub
    ''' <summary>
    ''' Polling loop that returns only on disposal. Each GoTo Inicio restarts it after a 100 ms
    ''' sleep.
    ''' </summary>
    Private Sub OpenFileLoop()
        Dim Params As Params = Nothing
Inicio:
        Try
            System.Threading.Thread.Sleep(100)
            If IsDisposing Then Exit Sub
            If Tareas.Count = 0 Then GoTo Inicio
            Monitor.Enter(Me)
            ' Keeps only the newest request and drops older ones unread, so rapid Open calls load
            ' just the last file.
            Params = Tareas(Tareas.Count - 1)
            Tareas.Clear()
            Monitor.Exit(Me)
            StartThread()
            UnloadPreviewHandler()
            If IsDisposing Then Exit Sub
            ' These repeated checks abandon the request once a newer one is queued or disposal
            ' starts. Slow steps such as the data callback, handler creation and initialization
            ' therefore never show stale results.
            If Tareas.Count > 0 Then GoTo Inicio
            If String.IsNullOrEmpty(Params.FileName) Then Throw New ArgumentException("El nombre de archivo es un parámetro requerido.")
            If Params.GetData IsNot Nothing Then Params.Data = Params.GetData.Invoke(Params.ID)
            If IsDisposing Then Exit Sub
            If Tareas.Count > 0 Then GoTo Inicio
            Dim g As Guid = GetPreviewHandlerGUID(Params.FileName)
            If g <> Guid.Empty Then
                If IsDisposing Then
                    Exit Sub
                ElseIf Tareas.Count > 0 Then
                    GoTo Inicio
                End If
                Try
                    ' A handler with a different CLSID replaces the old one; otherwise the
                    ' existing instance is initialized again.
                    If g <> _currentPreviewHandlerGuid Then
                        '//Load new PreviewHandler
                        _currentPreviewHandlerGuid = g
                        If _currentPreviewHandler IsNot Nothing Then System.Runtime.InteropServices.Marshal.FinalReleaseComObject(_currentPreviewHandler)
                        Dim HandlerType As Type = Type.GetTypeFromCLSID(_currentPreviewHandlerGuid)
                        _currentPreviewHandler = Activator.CreateInstance(HandlerType)
                    End If
                    If IsDisposing Then Exit Sub
                    If Tareas.Count > 0 Then GoTo Inicio
                    ' Initialization is tried in this order: the file path when the handler takes
                    ' one and the file exists, a memory stream over Data, a read-only file stream,
                    ' then Data written to a temporary file for path-only handlers. Anything else
                    ' becomes an error result.
                    If TypeOf _currentPreviewHandler Is IInitializeWithFile AndAlso File.Exists(Params.FileName) Then
                        DirectCast(_currentPreviewHandler, IInitializeWithFile).Initialize(Params.FileName, 0)
                    ElseIf TypeOf _currentPreviewHandler Is IInitializeWithStream AndAlso Params.Data IsNot Nothing Then
                        _currentPreviewHandlerStream = New MemoryStream(Params.Data)
                        Dim Wrapper As New StreamWrapper(_currentPreviewHandlerStream)
                        DirectCast(_currentPreviewHandler, IInitializeWithStream).Initialize(Wrapper, 0)
                    ElseIf TypeOf _currentPreviewHandler Is IInitializeWithStream AndAlso File.Exists(Params.FileName) Then
                        '//load from file
                        _currentPreviewHandlerStream = New FileStream(Params.FileName, FileMode.Open, FileAccess.Read)
                        Dim Wrapper As New StreamWrapper(_currentPreviewHandlerStream)
                        DirectCast(_currentPreviewHandler, IInitializeWithStream).Initialize(Wrapper, 0)
                    ElseIf TypeOf _currentPreviewHandler Is IInitializeWithFile AndAlso Params.Data IsNot Nothing Then
                        '//get temp filename
                        Dim filename As String = IO.Path.GetTempFileName()
                        '//store data
                        File.WriteAllBytes(filename, Params.Data)
                        DirectCast(_currentPreviewHandler, IInitializeWithFile).Initialize(filename, 0)
                    Else
                        Params.Result = ResultTypes.Error
                        Params.ErrorMsg = "File load not supported"
                    End If
                    ' Skips the fallback panels; Result stays OK unless it was set to Error above.
                    GoTo Lab2
                Catch ex As Exception
                    Params.ErrorMsg = ex.Message
                    Params.Result = ResultTypes.Error
                    GoTo Lab2
                End Try
            End If
            ' With no registered handler, images and text use the built-in panels and anything
            ' else is NotAvailable.
            If ImagePanel.SupportedExtension(Params.FileExtension) Then
                ' The previous image is disposed before loading. A memory stream backing the new
                ' one stays in _currentPreviewHandlerStream until the next unload closes it.
                If PnImage.Image IsNot Nothing Then
                    PnImage.Image.Dispose()
                    PnImage.Image = Nothing
                End If
                If Params.Data IsNot Nothing Then
                    _currentPreviewHandlerStream = New MemoryStream(Params.Data)
                    PnImage.Image = Image.FromStream(_currentPreviewHandlerStream)
                Else
                    PnImage.Image = Image.FromFile(Params.FileName)
                End If
                Params.Result = ResultTypes.ImagePanel
            ElseIf TextPanel.SupportedExtension(Params.FileExtension) Then
                If Params.Data IsNot Nothing Then
                    ' Bytes are decoded with Encoding.Default, while files go through
                    ' File.ReadAllText, which honors a byte order mark, so the same content can
                    ' decode differently by source.
                    PnText.Contenido = System.Text.Encoding.Default.GetString(Params.Data)
                    Params.Result = ResultTypes.TextPanel
                ElseIf File.Exists(Params.FileName) Then
                    PnText.Contenido = File.ReadAllText(Params.FileName)
                    Params.Result = ResultTypes.TextPanel
                Else
                    Params.Result = ResultTypes.NotAvailable
                End If
            Else
                Params.Result = ResultTypes.NotAvailable
            End If
' Final stale-request check before the result reaches the UI.
Lab2:
            If IsDisposing Then Exit Sub
            If Tareas.Count > 0 Then GoTo Inicio
            EndThread(Params)
        Catch ex As ThreadAbortException

        Catch ex As Exception
            If Params IsNot Nothing Then
                Params.ErrorMsg = ex.Message
                Params.Result = ResultTypes.Error
                If Not IsDisposing Then
                    Try
                        EndThread(Params)
                    Catch ex2 As Exception

                    End Try
                End If
            End If
        End Try
        GoTo Inicio
    End Sub
    ''' <summary>
    ''' Keeps PnContent inset by the border, resizes a live handler to the new client area and
    ''' recenters the placeholder.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        If Me.BorderStyle = System.Windows.Forms.BorderStyle.None Then
            PnContent.Location = New Point(0, 0)
            PnContent.Size = Me.Size
        Else
            PnContent.Location = New Point(2, 2)
            PnContent.Size = New Size(Width - 4, Height - 4)
        End If
        If Not IsLoading AndAlso TypeOf _currentPreviewHandler Is IPreviewHandler Then
            Dim r As Rectangle = PnContent.ClientRectangle
            Try
                DirectCast(_currentPreviewHandler, IPreviewHandler).SetRect(r)
                DirectCast(_currentPreviewHandler, IPreviewHandler).DoPreview()
            Catch ex As System.Runtime.InteropServices.COMException
                ' That one error code is ignored; any other COM error retries by reattaching the
                ' handler to PnContent's window.
                If DirectCast(ex, COMException).ErrorCode = -2042494973 Then
                    '//ignore
                Else
                    Try
                        DirectCast(_currentPreviewHandler, IPreviewHandler).SetWindow(PnContent.Handle, r)
                    Catch ex2 As Exception

                    End Try
                End If
            End Try
        End If
        ' The placeholder width c is the control width minus 80, clamped to 20..400, plus 70 for
        ' the icon and gap. E.g. width 500 gives c = 470 and left 15, with the label at 85 and 400
        ' wide; width 100 gives c = 90 with a 20-pixel label.
        Dim c = System.Math.Min(System.Math.Max(20, Me.Width - 80), 400) + 70
        Dim v As Integer = (Me.Width - c) / 2
        Dim y As Integer = (Height - 64) / 2
        IconBox.Location = New Point(v, y)
        LblInfo.Location = New Point(v + 70, y)
        LblInfo.Size = New Size(c - 70, 64)
        Refresh()
    End Sub
    ''' <summary>
    ''' FixedSingle draws the themed edit-box background when visual styles are on and a black line
    ''' otherwise. Fixed3D draws a sunken edge, and None draws nothing.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If BorderStyle = BorderStyle.FixedSingle Then
            If Application.RenderWithVisualStyles AndAlso Drawing.Drawing.UseVisualStyles Then
                Try
                    Dim renderer = New Windows.Forms.VisualStyles.VisualStyleRenderer("Edit", 6, 1)
                    renderer.DrawBackground(e.Graphics, ClientRectangle)
                Catch ex As Exception
                    ' Clearing the shared flag makes later paints take the plain-border branch
                    ' instead of retrying the renderer.
                    Drawing.Drawing.UseVisualStyles = False
                    ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.Black, ButtonBorderStyle.Solid)
                End Try
            Else
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.Black, ButtonBorderStyle.Solid)
            End If
        ElseIf BorderStyle = BorderStyle.Fixed3D Then
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
        End If
        MyBase.OnPaint(e)
    End Sub
    Private _BorderStyle As Windows.Forms.BorderStyle = BorderStyle.FixedSingle
    ''' <summary>
    ''' Setting the style re-applies the same PnContent inset as OnResize: full size for None, 2
    ''' pixels on each side otherwise.
    ''' </summary>
    Public Property BorderStyle As Windows.Forms.BorderStyle
        Get
            Return _BorderStyle
        End Get
        Set(ByVal value As Windows.Forms.BorderStyle)
            _BorderStyle = value
            If value = BorderStyle.None Then
                PnContent.Location = New Point(0, 0)
                PnContent.Size = Me.Size
            Else
                PnContent.Location = New Point(2, 2)
                PnContent.Size = New Size(Width - 4, Height - 4)
            End If
            Invalidate()
        End Set
    End Property
End Class
End Namespace
